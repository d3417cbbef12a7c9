<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoMessage
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose yöntemini geçersiz kılıyor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gerekli
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LBLmesaj = New System.Windows.Forms.Label()
        Me.CircleBar1 = New lorvabex.CircleBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'LBLmesaj
        '
        Me.LBLmesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLmesaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLmesaj.ForeColor = System.Drawing.Color.White
        Me.LBLmesaj.Location = New System.Drawing.Point(131, 16)
        Me.LBLmesaj.Name = "LBLmesaj"
        Me.LBLmesaj.Size = New System.Drawing.Size(239, 128)
        Me.LBLmesaj.TabIndex = 0
        Me.LBLmesaj.Text = "Kaydedildi."
        Me.LBLmesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CircleBar1
        '
        Me.CircleBar1.BackColor = System.Drawing.Color.Black
        Me.CircleBar1.BarColor1 = System.Drawing.Color.Chartreuse
        Me.CircleBar1.BarColor2 = System.Drawing.Color.Chartreuse
        Me.CircleBar1.BarWidth = 7.0!
        Me.CircleBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CircleBar1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CircleBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CircleBar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.CircleBar1.LineColor = System.Drawing.Color.DarkGray
        Me.CircleBar1.LineWidth = 5
        Me.CircleBar1.Location = New System.Drawing.Point(3, 16)
        Me.CircleBar1.Maximum = 100
        Me.CircleBar1.MinimumSize = New System.Drawing.Size(58, 58)
        Me.CircleBar1.Name = "CircleBar1"
        Me.CircleBar1.ProgressShape = lorvabex.CircleBar._ProgressShape.Flat
        Me.CircleBar1.ShadowOffset = 0
        Me.CircleBar1.Size = New System.Drawing.Size(128, 128)
        Me.CircleBar1.TabIndex = 1
        Me.CircleBar1.TextMode = lorvabex.CircleBar._TextMode.Percentage
        Me.CircleBar1.Value = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LBLmesaj)
        Me.GroupBox1.Controls.Add(Me.CircleBar1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 147)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'AutoMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(373, 147)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AutoMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoMessage"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBLmesaj As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CircleBar1 As CircleBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

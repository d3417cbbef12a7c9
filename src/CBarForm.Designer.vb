<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CBarForm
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
        Me.CircleBar1 = New lorvabex.CircleBar()
        Me.SuspendLayout()
        '
        'CircleBar1
        '
        Me.CircleBar1.BackColor = System.Drawing.Color.Black
        Me.CircleBar1.BarColor1 = System.Drawing.Color.LawnGreen
        Me.CircleBar1.BarColor2 = System.Drawing.Color.LawnGreen
        Me.CircleBar1.BarWidth = 11.0!
        Me.CircleBar1.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CircleBar1.ForeColor = System.Drawing.Color.LightGray
        Me.CircleBar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.CircleBar1.LineColor = System.Drawing.Color.LightGray
        Me.CircleBar1.LineWidth = 5
        Me.CircleBar1.Location = New System.Drawing.Point(0, 0)
        Me.CircleBar1.Maximum = 100
        Me.CircleBar1.MinimumSize = New System.Drawing.Size(58, 58)
        Me.CircleBar1.Name = "CircleBar1"
        Me.CircleBar1.ProgressShape = lorvabex.CircleBar._ProgressShape.Flat
        Me.CircleBar1.ShadowOffset = 0
        Me.CircleBar1.Size = New System.Drawing.Size(131, 131)
        Me.CircleBar1.TabIndex = 16
        Me.CircleBar1.TextMode = lorvabex.CircleBar._TextMode.Percentage
        Me.CircleBar1.Value = 20
        '
        'CBarForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(244, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.CircleBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CBarForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CBarForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CircleBar1 As CircleBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

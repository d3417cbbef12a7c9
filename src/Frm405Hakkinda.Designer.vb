<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm405Hakkinda
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LBLbaslik = New System.Windows.Forms.Label()
        Me.LBLtarih = New System.Windows.Forms.Label()
        Me.LBLsite = New System.Windows.Forms.Label()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LBLsite)
        Me.GroupBox1.Controls.Add(Me.LBLtarih)
        Me.GroupBox1.Controls.Add(Me.LBLbaslik)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(491, 230)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LBLbaslik
        '
        Me.LBLbaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLbaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLbaslik.ForeColor = System.Drawing.Color.Navy
        Me.LBLbaslik.Location = New System.Drawing.Point(3, 16)
        Me.LBLbaslik.Name = "LBLbaslik"
        Me.LBLbaslik.Size = New System.Drawing.Size(485, 70)
        Me.LBLbaslik.TabIndex = 1
        Me.LBLbaslik.Text = "TALDENOR - SORUMLULUK - BECERİ SINAV HAZIRLAMA PROGRRAMI"
        Me.LBLbaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLtarih
        '
        Me.LBLtarih.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtarih.ForeColor = System.Drawing.Color.Black
        Me.LBLtarih.Location = New System.Drawing.Point(12, 90)
        Me.LBLtarih.Name = "LBLtarih"
        Me.LBLtarih.Size = New System.Drawing.Size(467, 40)
        Me.LBLtarih.TabIndex = 2
        Me.LBLtarih.Text = "Program Güncelleme Tarihi:"
        Me.LBLtarih.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLsite
        '
        Me.LBLsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLsite.Location = New System.Drawing.Point(12, 135)
        Me.LBLsite.Name = "LBLsite"
        Me.LBLsite.Size = New System.Drawing.Size(467, 26)
        Me.LBLsite.TabIndex = 3
        Me.LBLsite.Text = "www.toolsite.example"
        Me.LBLsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnKapat
        '
        Me.BtnKapat.Location = New System.Drawing.Point(169, 175)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(153, 39)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Frm405Hakkinda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.BtnKapat
        Me.ClientSize = New System.Drawing.Size(491, 230)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm405Hakkinda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PROGRAM HAKKINDA"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LBLbaslik As System.Windows.Forms.Label
    Friend WithEvents LBLtarih As System.Windows.Forms.Label
    Friend WithEvents LBLsite As System.Windows.Forms.Label
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
End Class

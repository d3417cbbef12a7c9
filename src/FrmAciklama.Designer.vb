<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAciklama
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
        Me.TxtAciklama = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtAciklama
        '
        Me.TxtAciklama.BackColor = System.Drawing.Color.White
        Me.TxtAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAciklama.ForeColor = System.Drawing.Color.Navy
        Me.TxtAciklama.Location = New System.Drawing.Point(0, 0)
        Me.TxtAciklama.Multiline = True
        Me.TxtAciklama.Name = "TxtAciklama"
        Me.TxtAciklama.ReadOnly = True
        Me.TxtAciklama.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAciklama.Size = New System.Drawing.Size(640, 365)
        Me.TxtAciklama.TabIndex = 1
        Me.TxtAciklama.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnKapat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 365)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 55)
        Me.Panel1.TabIndex = 2
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnKapat.Location = New System.Drawing.Point(475, 8)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(153, 39)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'FrmAciklama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.BtnKapat
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.TxtAciklama)
        Me.Controls.Add(Me.Panel1)
        Me.MinimizeBox = False
        Me.Name = "FrmAciklama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AÇIKLAMA"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
End Class

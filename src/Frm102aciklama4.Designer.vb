<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm102aciklama4
    Inherits lorvabex.FrmAciklama

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Frm102aciklama4
        '
        Me.Name = "Frm102aciklama4"
        Me.Text = "AÇIKLAMA - e-MESEM ORJİNAL EXCEL DOSYASI (Sorumluluk)"
        Me.ResumeLayout(False)

    End Sub
End Class

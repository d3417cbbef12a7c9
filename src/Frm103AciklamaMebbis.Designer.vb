<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm103AciklamaMebbis
    Inherits lorvabex.FrmAciklama

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Frm103AciklamaMebbis
        '
        Me.Name = "Frm103AciklamaMebbis"
        Me.Text = "AÇIKLAMA - MEBBİS PERSONEL LİSTESİ"
        Me.ResumeLayout(False)

    End Sub
End Class

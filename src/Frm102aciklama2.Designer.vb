<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm102aciklama2
    Inherits lorvabex.FrmAciklama

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Frm102aciklama2
        '
        Me.Name = "Frm102aciklama2"
        Me.Text = "AÇIKLAMA - DÜZENLENMİŞ EXCEL DOSYASI"
        Me.ResumeLayout(False)

    End Sub
End Class

''' <summary>
''' The window the Excel import help forms share: a read-only text box each form fills with the
''' layout its import reads, and a KAPAT button. FrmAciklamaResimli adds a picture of the sheet.
''' </summary>
Public Class FrmAciklama

    Private Sub FrmAciklama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' FrmAciklama with a picture of the sheet under a shorter text box; each form sets its picture.
''' </summary>
Public Class FrmAciklamaResimli

End Class

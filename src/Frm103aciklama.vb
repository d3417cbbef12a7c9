''' <summary>
''' Help for the e-okul staff layout read by Frm103ExcelögretmenAl.GösterEokul, with the ögrt_aciklama picture.
''' </summary>
Public Class Frm103aciklama

    Private Sub Frm103aciklama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set on load with CR LF between lines. The four column lines are indented with spaces, so
        ' they read as sub-items of the row rule above them.
        TxtAciklama.Text = "e-okul dan indirilen personel listesini değiştirmeden programa çekin." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 2. satırdan başlar. A sütunu boş olan satırlar atlanır." & vbCrLf &
            "     A (1.) sütun: Adı Soyadı" & vbCrLf &
            "     G (7.) sütun: Görevi" & vbCrLf &
            "     I (9.) sütun: Kadro Durumu" & vbCrLf &
            "     K (11.) sütun: Branşı" & vbCrLf &
            "- Adı soyadı, görevi ya da kadro durumu boş olan ilk satırda okuma biter." & vbCrLf &
            "- Öğretmen kodları 101 den başlayarak sırayla verilir."
    End Sub
End Class

''' <summary>
''' Help for the MEBBİS staff layout read by Frm103ExcelögretmenAl.GösterMebbis.
''' </summary>
Public Class Frm103AciklamaMebbis

    Private Sub Frm103AciklamaMebbis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Doubled quotes put literal quote marks around the sample cell texts, such as the name
        ' pattern and the job prefix. Lines are joined with CR LF, so each rule stands on its own
        ' line.
        TxtAciklama.Text = "MEBBİS den indirilen personel listesini değiştirmeden programa çekin." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 3. satırdan başlar." & vbCrLf &
            "     F (6.) sütun: ""AD SOYAD (...)"" - adı soyadı ""("" işaretinden önceki yazıdır." & vbCrLf &
            "     J (10.) sütun: ""Öğretmen/<görevi>"" ise KADROLU, görevi ""/"" dan sonraki yazı olur; ""Sözleşmeli Öğretmen"" ile başlıyorsa SÖZLEŞMELİ olur." & vbCrLf &
            "     M (13.) sütun: Branşı" & vbCrLf &
            "- F sütunu boş ya da ""("" içermeyen satırlar ve J sütunu boş olan satırlar atlanır." & vbCrLf &
            "- Adı soyadı, görevi ya da kadro durumu boş kalan ilk satırda okuma biter." & vbCrLf &
            "- Öğretmen kodları 101 den başlayarak sırayla verilir."
    End Sub
End Class

''' <summary>
''' Help for the edited layout read by frm102ExÖgrencial1.SiraliListe.
''' </summary>
Public Class Frm102aciklama2

    Private Sub Frm102aciklama2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Built the same way: CR LF between lines and a blank line under the heading. The five
        ' columns A to E are listed with their 1-based numbers, indented with spaces under the
        ' rule they belong to.
        TxtAciklama.Text = "e-okul dan indirilen excel dosyasını aşağıdaki gibi DÜZENLEYEREK sıralayın." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 1. satırdan başlar. Başlık satırı koymayın: A sütunu dolu her satır bir kayıt olarak alınır." & vbCrLf &
            "- A sütunu boş olan satırlar atlanır." & vbCrLf &
            "- Her satır bir öğrencinin bir dersidir:" & vbCrLf &
            "     A (1.) sütun: Sınıf" & vbCrLf &
            "     B (2.) sütun: Okul No" & vbCrLf &
            "     C (3.) sütun: Adı Soyadı" & vbCrLf &
            "     D (4.) sütun: Seviye" & vbCrLf &
            "     E (5.) sütun: Ders Adı" & vbCrLf &
            "- Sınav türü YAZILI, sınav adı Kurum Bilgilerindeki sınav adı olarak yazılır. Okul no boşsa 0 yazılır."
    End Sub
End Class

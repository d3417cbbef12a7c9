''' <summary>
''' Help for the e-okul layout read by frm102ExÖgrencial1.eOkulListe, with the e_okul_aciklama picture.
''' </summary>
Public Class Frm102aciklama1

    Private Sub Frm102aciklama1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The text is set on every load, replacing any designer text. Its lines are joined with CR
        ' LF, so the box shows one rule per line, and the empty string line leaves a blank line
        ' under the heading. Columns are named both by letter and by 1-based number.
        TxtAciklama.Text = "e-okul dan indirilen excel dosyasını HİÇBİR DEĞİŞİKLİK YAPMADAN programa çekin." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 2. satırdan başlar." & vbCrLf &
            "- A (1.) sütunda 3 karakterden uzun bir değer sınıf başlığıdır. Altındaki öğrenciler bu sınıfa yazılır." & vbCrLf &
            "- A sütununda sıra numarası (en çok 3 karakter) olan satırdan başlayarak, I sütunu dolu olan satırlar öğrenci satırıdır:" & vbCrLf &
            "     B (2.) sütun: Okul No" & vbCrLf &
            "     C (3.) sütun: Adı Soyadı" & vbCrLf &
            "     I (9.) sütun: Seviye" & vbCrLf &
            "     J (10.) sütun: Ders Adı" & vbCrLf &
            "- I sütunu boş olan satırda öğrenci listesi biter ve satır yeniden sınıf başlığı olarak denetlenir." & vbCrLf &
            "- Sınav türü YAZILI, sınav adı Kurum Bilgilerindeki sınav adı olarak yazılır. Okul no boşsa 0 yazılır."
    End Sub
End Class

''' <summary>
''' Help for the e-Mesem Sorumluluk layout read by frm102ExÖgrencial1.emesemListe2.
''' </summary>
Public Class Frm102aciklama4

    Private Sub Frm102aciklama4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A doubled quote inside a VB string is one literal quote character, so the option name
        ' appears in quotes in the shown text. Lines are joined with CR LF, with a blank line
        ' under the heading.
        TxtAciklama.Text = "e-mesem den indirilen sorumluluk listesini değiştirmeden programa çekin." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 3. satırdan başlar. A ve B sütunlarının ikisi de dolu olan satırlar alınır, diğerleri atlanır." & vbCrLf &
            "     C (3.) sütun: Okul No" & vbCrLf &
            "     E (5.) sütun: Adı Soyadı" & vbCrLf &
            "     F (6.) ve G (7.) sütun: Sınıf (F-G olarak birleştirilir, ör. 10-A)" & vbCrLf &
            "     I (9.) sütun: Seviye" & vbCrLf &
            "     K (11.) sütun: Ders Adı" & vbCrLf &
            "- ""Aynı derslerin dallarını dikkate alma"" işaretli değilse seviye I-J (9. ve 10. sütun) olarak alınır." & vbCrLf &
            "- Sınav türü YAZILI, sınav adı Kurum Bilgilerindeki sınav adı olarak yazılır. Okul no boşsa 0 yazılır."
    End Sub
End Class

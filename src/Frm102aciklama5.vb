''' <summary>
''' Help for the e-Mesem İş Pedagojisi layout read by frm102ExÖgrencial1.emesemListeiŞ.
''' </summary>
Public Class Frm102aciklama5

    Private Sub Frm102aciklama5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Doubled quotes give literal quote marks around the class name. The lines are joined with
        ' CR LF, and the empty string line puts a blank line under the heading.
        TxtAciklama.Text = "e-mesem den indirilen İş Pedagojisi aday listesini değiştirmeden programa çekin. İŞ PEDAGOJİ seçeneğini işaretleyin." & vbCrLf &
            "" & vbCrLf &
            "- Okuma 4. satırdan başlar. B sütunu boş olan satırlar atlanır." & vbCrLf &
            "     B (2.) sütun: Okul No" & vbCrLf &
            "     C (3.) sütun: Adı Soyadı" & vbCrLf &
            "     F (6.) sütun: Ders Adı" & vbCrLf &
            "- Seviye İŞ PEDAGOJİSİ, sınıf ""İş Pedagojisi İŞ PEDAGOJİSİ"" olarak yazılır." & vbCrLf &
            "- Sınav türü UYGULAMA, sınav adı Kurum Bilgilerindeki sınav adı olarak yazılır. Okul no boşsa 0 yazılır."
    End Sub
End Class

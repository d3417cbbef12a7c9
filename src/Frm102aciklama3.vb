''' <summary>
''' Help for the e-Mesem Kalfalık/Ustalık layouts read by frm102ExÖgrencial1.emesemListe.
''' </summary>
Public Class Frm102aciklama3

    Private Sub Frm102aciklama3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One text covers both layouts. Each list has its own heading, start row and column set,
        ' and blank lines separate the lists from each other and from the closing rules that hold
        ' for both. Line ends are CR LF, so a multiline box shows each rule on its own line.
        TxtAciklama.Text = "e-mesem Beceri Sınavları Aday listesini excel olarak indirip değiştirmeden programa çekin. KALFALIK ya da USTALIK seçeneğini işaretleyin." & vbCrLf &
            "" & vbCrLf &
            "KALFALIK listesi:" & vbCrLf &
            "- Okuma 4. satırdan başlar. C sütunu boş olan satırlar atlanır." & vbCrLf &
            "     C (3.) sütun: Okul No" & vbCrLf &
            "     D (4.) sütun: Adı Soyadı" & vbCrLf &
            "     G (7.) sütun: Ders Adı" & vbCrLf &
            "     I (9.) sütun: Sınıf (boşsa KALFALIK)" & vbCrLf &
            "" & vbCrLf &
            "USTALIK listesi:" & vbCrLf &
            "- Okuma 2. satırdan başlar. D sütunu boş olan satırlar atlanır." & vbCrLf &
            "     D (4.) sütun: Okul No" & vbCrLf &
            "     E (5.) sütun: Adı Soyadı" & vbCrLf &
            "     H (8.) sütun: Ders Adı" & vbCrLf &
            "     I (9.) sütun: Sınıf (boşsa USTALIK)" & vbCrLf &
            "" & vbCrLf &
            "- Seviye KALFALIK ya da USTALIK olur ve sınıf adının sonuna eklenir." & vbCrLf &
            "- Sınav türü UYGULAMA, sınav adı Kurum Bilgilerindeki sınav adı olarak yazılır. Okul no boşsa 0 yazılır."
    End Sub
End Class

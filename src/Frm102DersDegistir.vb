''' <summary>
''' Lets the user change a stored student's course, level, exam type and exam name. On load, the
''' form fills the choice lists and records the values the controls hold as the original record. On
''' save, it checks the four new choices, runs an UPDATE that matches the original values, and
''' refreshes the student list.
''' </summary>
Public Class Frm102DersDegistir
    Dim SınıfAdı As String = ""
    ''' <summary>
    ''' These original values form the UPDATE's WHERE clause. SınıfAdı is captured but not used
    ''' there.
    ''' </summary>
    Dim Okulno As String = ""
    Dim AdSoyad As String = ""
    Dim DersSeviye As String = ""
    Dim DersAdı As String = ""
    Dim SınavTürü As String = ""
    Dim SınavAdı As String = ""

    Dim SayfaSayisi As Integer = 0
    ''' <summary>
    ''' The replacement values are read from the combo boxes when the save button is clicked.
    ''' </summary>
    Dim YeniDersSeviye As String = ""
    Dim YeniDersAdı As String = ""
    Dim YeniSınavTürü As String = ""
    Dim YeniSınavAdı As String = ""

    Private mform1 As Frm102OgrenciDers
    Public Sub LoadMe(ByRef form As Frm102OgrenciDers)
        mform1 = form
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Frm102OgrenciDegistir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        BtnDegistir.Enabled = True
        CBdersadi.Items.Clear()
        CBseviye.Items.Clear()
        CBsinavadi.Items.Clear()
        CBsinavturu.Items.Clear()
        CBsinif.Items.Clear()

        ' Levels 9 through 12 are added as integers, followed by two named levels.
        For i = 9 To 12
            CBseviye.Items.Add(i)
        Next

        CBseviye.Items.Add("KALFALIK")
        CBseviye.Items.Add("USTALIK")

        CBsinavturu.Items.Add("YAZILI")
        CBsinavturu.Items.Add("SÖZLÜ")
        CBsinavturu.Items.Add("UYGULAMA")
        CBsinavturu.Items.Add("DİNLEME")
        CBsinavturu.Items.Add("KONUŞMA")
        CBsinavturu.Items.Add("YAZILI-SÖZLÜ")
        CBsinavturu.Items.Add("DİNLEME-KONUŞMA")
        CBsinavturu.Items.Add("YAZILI-DİNLEME-KONUŞMA")

        CBsinavadi.Items.Add("SORUMLULUK")
        CBsinavadi.Items.Add("TEK DERS")
        CBsinavadi.Items.Add("BECERİ")
        CBsinavadi.Items.Add("İŞ PEDAGOJİSİ")
        CBsinavadi.Items.Add("BİRİNCİ MAZERET")
        CBsinavadi.Items.Add("İKİNCİ MAZERET")

        LoadMe(mform1)

        ' These values are captured after the lists are filled, so whatever the controls hold at
        ' load time becomes the key of the row to update.
        SınıfAdı = CBsinif.Text
        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text
        DersAdı = CBdersadi.Text
        DersSeviye = CBseviye.Text
        SınavTürü = CBsinavturu.Text
        SınavAdı = CBsinavadi.Text

    End Sub

    Private Sub BtnDegistir_Click(sender As Object, e As EventArgs) Handles BtnDegistir.Click
        YeniDersSeviye = CBseviye.Text
        YeniDersAdı = CBdersadi.Text
        YeniSınavTürü = CBsinavturu.Text
        YeniSınavAdı = CBsinavadi.Text

        ' Or evaluates every comparison. Any empty field shows a warning and leaves the form open.
        If YeniDersAdı = "" Or YeniDersSeviye = "" Or YeniSınavTürü = "" Or YeniSınavAdı = "" Then
            MsgBox("Lütfen yeni ders alanlarının tümüne giriş yapınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        Else
            Kayıtgüncelle()
            ' A value of 1 corresponds to DialogResult.OK.
            Me.DialogResult = 1 'ok yapar
            Me.Close()
        End If
    End Sub

    Private Function SqlMetin(ByVal deger As String) As String
        ' Doubling single quotes turns D'Ali into D''Ali, which keeps the value inside its SQL
        ' string literal.
        Return Replace(deger, "'", "''")
    End Function

    Sub Kayıtgüncelle()
        ' Every row matching all six old values gets the new values. If none matches, nothing
        ' changes.
        Dim yenisorgu As String = "update ögrenciler set ders='" & SqlMetin(YeniDersAdı) & "', seviye='" & SqlMetin(YeniDersSeviye) & "', sınavtürü='" & SqlMetin(YeniSınavTürü) & "', sınavadı='" & SqlMetin(YeniSınavAdı) & "' " &
     "where okulno='" & SqlMetin(Okulno) & "' and adsoyad='" & SqlMetin(AdSoyad) & "' and ders='" & SqlMetin(DersAdı) & "' and seviye='" & SqlMetin(DersSeviye) & "' and sınavtürü='" & SqlMetin(SınavTürü) & "' and SınavAdı='" & SqlMetin(SınavAdı) & "'"
        rs0 = New ADODB.Recordset
        ' Opening the recordset runs the UPDATE on the shared connection.
        rs0.Open(yenisorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The student list on the Frm102OgrenciDers default instance is reloaded so it shows the
        ' change.
        Frm102OgrenciDers.ÖgrenciYükle()
        Dim b As New AutoMessage("BİLGİ", "Kayıt Güncellendi.", 0, 1)
        Dim dr As DialogResult = b.ShowDialog
        Me.Close()
    End Sub

End Class

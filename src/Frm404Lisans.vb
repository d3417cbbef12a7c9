Imports System.IO

''' <summary>
''' Licence entry. Shows the state the start-up check left in DemoBoolean and stores the UID code and
''' the two licence codes as plain text in uid.lsn, lsn1.lsn and lsn2.lsn beside the program, where
''' AnaFrm_Load reads them. Nothing is checked here: the codes are checked at the next start.
''' </summary>
Public Class Frm404Lisans

    Private Sub Frm404Lisans_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        If DemoBoolean = True Then
            LBLdurum.ForeColor = Color.DarkGreen
            LBLdurum.Text = "LİSANSLI KULLANIM"
        Else
            LBLdurum.ForeColor = Color.Red
            LBLdurum.Text = "DEMO KULLANIM"
        End If
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        On Error GoTo Hata
        If TxtUid.Text.Trim = "" Or TxtLisans1.Text.Trim = "" Or TxtLisans2.Text.Trim = "" Then
            MsgBox("Lütfen UİD (program) kodunu ve iki lisans kodunu giriniz.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        File.WriteAllText(Application.StartupPath & "\uid.lsn", TxtUid.Text.Trim)
        File.WriteAllText(Application.StartupPath & "\lsn1.lsn", TxtLisans1.Text.Trim)
        File.WriteAllText(Application.StartupPath & "\lsn2.lsn", TxtLisans2.Text.Trim)
        MsgBox("Lisans kodları kaydedildi." & vbNewLine & vbNewLine &
               "Kodlar programın bir sonraki açılışında denetlenecektir.", MsgBoxStyle.Information, "BİLGİ")
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class

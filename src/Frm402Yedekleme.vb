Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ADODB
Imports System.IO
Public Class Frm402Yedekleme
    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek As New ADODB.Connection, rsYedek As New ADODB.Recordset
    Private Sub BtnYedekle_Click(sender As Object, e As EventArgs) Handles BtnYedekle.Click
        VeriTabanıYedekle()
    End Sub
    Sub VeriTabanıYedekle()
        Dim Sorgu As String, bsonuc As DialogResult
        On Error GoTo L0
        Dim Dosyala As String
        Dim SaveYedekDialog As New SaveFileDialog
        SaveYedekDialog.Title = "YEDEK VERİ TABANI KAYDET"
        SaveYedekDialog.Filter = "Valrotix veri tabanı dosyası(*.mrlf)|*.mrlf|Tüm Dosyalar(*.*)|*.*"
        Dim onay As Boolean
        If SaveYedekDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Dosyala = SaveYedekDialog.FileName
        onay = False
        If File.Exists(Dosyala) And Not CanlıVeritabanı(Dosyala) Then
            ' File.Copy below is called without overwrite and would throw if the target exists, so
            ' the old file is deleted only after the user answers Yes; No leaves it untouched and
            ' exits. The live database itself is never deleted; copying onto it fails.
            If MsgBox("Bu isimde bir dosya zaten kayıtlı. Değiştirilsin mi?", vbYesNo + vbQuestion, "UYARI") = vbYes Then File.Delete(Dosyala) Else Exit Sub
        End If
        YedekYolu = Dosyala
        ' The connection is closed before the copy and reopened after it, so the file is not in
        ' use while it is copied.
        BaglantıKapat()
10:
        File.Copy(mdbYolu, YedekYolu)
        BaglantıAc()
        Dim bilgimesaji As New AutoMessage("BİLGİ", "Veritabanı Yedekleme İşlemi Tamamlandı.", 0, 1)
        bsonuc = bilgimesaji.ShowDialog()

        Exit Sub
L0:
        RealHata(Err.Number, Err.Description)
        If conn Is Nothing Then BaglantıAc()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Frm402Yedekleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
    End Sub
End Class

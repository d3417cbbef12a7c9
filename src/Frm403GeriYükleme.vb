Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ADODB
Imports System.IO
Public Class Frm403GeriYükleme
    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek As New ADODB.Connection, rsYedek As New ADODB.Recordset
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnGeriYükle_Click(sender As Object, e As EventArgs) Handles BtnGeriYükle.Click
        Dim Sorgu As String, bsonuc As DialogResult
        On Error GoTo L0
        Dim Dosyala As String
        Dim OpenYedekDialog As New OpenFileDialog
        OpenYedekDialog.Title = "YEDEK VERİ TABANI KAYDET"
        OpenYedekDialog.Filter = "Valrotix veri tabanı dosyası(*.mrlf)|*.mrlf|Tüm Dosyalar(*.*)|*.*"
10:     If OpenYedekDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Dosyala = OpenYedekDialog.FileName
        ' An empty file name shows the dialog again instead of going on to overwrite the live
        ' database.
        If Dosyala = "" Then GoTo 10
        YedekYolu = Dosyala

        BaglantıKapat()
        ' The live file is overwritten in place by the copy, unless it is the chosen file itself;
        ' the connection stays closed across this step.
        If Not CanlıVeritabanı(YedekYolu) Then File.Copy(YedekYolu, mdbYolu, True)
        BaglantıAc()
        ' Runs only after the connection is reopened on the restored file.
        TablolarınKontrolü()
        Dim bilgimesaji As New AutoMessage("BİLGİ", "Veritabanı GERİ YÜKLEME İşlemi Tamamlandı.", 0, 1)
        bsonuc = bilgimesaji.ShowDialog()

        Exit Sub
L0:
        RealHata(Err.Number, Err.Description)
        If conn Is Nothing Then BaglantıAc()
    End Sub

    Private Sub Frm403GeriYükleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
    End Sub
End Class

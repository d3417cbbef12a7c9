Imports System.IO

''' <summary>
''' About box: the program title, the update date worked out as AnaFrm_Load does, and the site link.
''' </summary>
Public Class Frm405Hakkinda

    Private Sub Frm405Hakkinda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' Same rule as AnaFrm_Load: the fixed date, unless valrotix-4.exe lies beside the program;
        ' then its last write time as text.
        Dim s As String
        s = "13.03.2023"
        If File.Exists(Application.StartupPath & "\valrotix-4.exe") = True Then s = File.GetLastWriteTime(Application.StartupPath & "\valrotix-4.exe")
        LBLtarih.Text = "Program Güncelleme Tarihi: " & vbNewLine & s
    End Sub

    Private Sub LBLsite_Click(sender As Object, e As EventArgs) Handles LBLsite.Click
        ' As AnaFrm.Label4_Click: if the browser cannot be started, the error is ignored.
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.toolsite.example/")
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' Start dialog shown at the end of AnaFrm_Load: the program title and the licence state that the
''' licence check left in DemoBoolean (False = DEMO).
''' </summary>
Public Class Frm0Giris

    Private Sub Frm0Giris_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        If DemoBoolean = True Then
            LBLlisans.ForeColor = Color.DarkGreen
            LBLlisans.Text = "LİSANSLI KULLANIM"
        Else
            LBLlisans.ForeColor = Color.Red
            LBLlisans.Text = "DEMO"
        End If
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class

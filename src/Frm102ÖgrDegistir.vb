' Renames one student record. On load, the class, school number and name already in the fields are
' kept as the old values. The change button reads the three new values and stops if any is blank.
' It then runs an UPDATE that matches rows on the old values. Afterwards it reloads the student
' list and shows a confirmation.
Imports ADODB

Public Class Frm102ÖgrDegistir

    Dim SınıfAdı As String = ""
    Dim Okulno As String = ""
    Dim AdSoyad As String = ""
    Dim YeniSınıfAdı As String = ""
    Dim YenioKULnO As String = ""
    Dim YeniaDsOAYAD As String = ""
    Dim mform1 As Frm102OgrenciDers

    Public Sub LoadMe(ByRef form As Frm102OgrenciDers)
        Me.mform1 = form
    End Sub

    Private Sub Frm102ÖgrDegistir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        BtnDegistir.Enabled = True
        Call LoadMe(mform1)
        ' These old values are captured only at load, so the fields must be filled before the form
        ' is shown.
        SınıfAdı = CBsinif.Text
        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub



    Private Sub BtnDegistir_Click(sender As Object, e As EventArgs) Handles BtnDegistir.Click
        YeniSınıfAdı = TxtYeniSınıf.Text
        YenioKULnO = TxtYeniOkulNo.Text
        YeniaDsOAYAD = TxtYeniAdSoyad.Text
        ' Any single empty field aborts before the database is touched.
        If YeniSınıfAdı = "" Or YenioKULnO = "" Or YeniaDsOAYAD = "" Then
            MsgBox("Lütfen yeni öğrenci bilgilerinin tümüne giriş yapınız.", vbCritical, "UYARI")
            Exit Sub
        End If
        Call Kayıtgüncelle()
        Me.Close()
    End Sub


    Sub Kayıtgüncelle()
        Dim sql As String = "update ögrenciler set sınıf=?, okulno=?, adsoyad=? where sınıf=? and okulno=? and adsoyad=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sql
        ' Parameters bind to the question marks in order: three new values, then three old ones
        ' for the WHERE clause.
        For Each value As String In {YeniSınıfAdı, YenioKULnO, YeniaDsOAYAD, SınıfAdı, Okulno, AdSoyad}
            ' The size is at least 1, so an empty old value still gets a valid length.
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(value)), value))
        Next
        rs0 = New Recordset
        rs0.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Reloads the list through the default instance of Frm102OgrenciDers.
        Frm102OgrenciDers.ÖgrenciYükle()
        Dim frm3 As New AutoMessage("BİLGİ", "Kayıt Güncellendi.", 0, 1)
        Dim result As DialogResult = frm3.ShowDialog
        Me.Close()
    End Sub

End Class

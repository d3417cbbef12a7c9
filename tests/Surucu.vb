Imports System.Reflection
Imports lorvabex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user for the tests: starts the program once, and answers each modal dialog a job opens
''' (message boxes and file dialogs) from a queue the test fills, on a timer of the UI thread.
''' </summary>
Public Module Surucu

    ''' <summary>DialogResult for a message box, a path String for a file dialog. Empty queue: OK / Yes.</summary>
    Public Cevaplar As New Queue(Of Object)
    ''' <summary>The text of every message box seen.</summary>
    Public Mesajlar As New List(Of String)
    ''' <summary>While True, every other modal form is closed and its type name kept in Açılanlar.</summary>
    Public HepsiniKapat As Boolean
    Public Açılanlar As New List(Of String)
    Private WithEvents Saat As Timer
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Runs the program's start path once: the main form's Load, then Frm0Giris.</summary>
    Public Function AnaForm() As AnaFrm
        If Saat Is Nothing Then
            ' The program reads its dd.MM.yyyy dates in the current culture, as on a Turkish Windows.
            Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("tr-TR")
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
            ' Under dotnet test the program's StartupPath is the shared test host's folder: the database is
            ' kept beside the tests instead, and the demo watermark the reports stamp is put beside the host.
            Dim burası = AppDomain.CurrentDomain.BaseDirectory
            mdbYolu = Path.Combine(burası, "veritabani.mrlf")
            If Not File.Exists(Path.Combine(Application.StartupPath, "img.jpg")) Then
                File.Copy(Path.Combine(burası, "img.jpg"), Path.Combine(Application.StartupPath, "img.jpg"))
            End If
            Saat = New Timer With {.Interval = 100}
            Saat.Start()
        End If
        Dim f = lorvabex.My.MyProject.Forms.AnaFrm
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Empties the given tables the way the program does, and remakes them.</summary>
    Public Sub Temizle(ParamArray tablolar As String())
        AnaForm()
        For Each t In tablolar
            TabloSil(t)
        Next
        TablolarınKontrolü()
        Cevaplar.Clear()
        Mesajlar.Clear()
    End Sub

    Public Function Satırlar(sql As String) As List(Of Dictionary(Of String, String))
        Dim r As New ADODB.Recordset, l As New List(Of Dictionary(Of String, String))
        r.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not r.EOF
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each alan In {"sınıf", "okulno", "adsoyad", "seviye", "ders", "sınavtürü", "sınavadı", "sınavkodu", "sınavtarihi",
                              "sınavsaati", "kod", "tarih", "gün", "saat", "görevadı", "dersadı", "dersseviye", "nöbetci",
                              "salonadı", "kapasite", "sınavsalonu", "kilit", "branş", "görev", "kadro", "okuladı", "yıl"}
                Try
                    d(alan) = r.Fields(alan).Value & ""
                Catch
                End Try
            Next
            l.Add(d)
            r.MoveNext()
        Loop
        r.Close()
        Return l
    End Function

    Public Sub Ekle(tablo As String, ParamArray alanDeger As String())
        Dim r As New ADODB.Recordset
        r.Open("select * from " & tablo, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        r.AddNew()
        For i = 0 To alanDeger.Length - 1 Step 2
            r.Fields(alanDeger(i)).Value = alanDeger(i + 1)
        Next
        r.Update()
        r.Close()
    End Sub

    Private Tıklanan As Form

    Private Sub Saat_Tick(sender As Object, e As EventArgs) Handles Saat.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Dim tip = f.GetType()
            If tip.Name = "MessageBoxForm" Then
                Mesajlar.Add(tip.GetField("msgbox_text", Gizli).GetValue(f))
                f.DialogResult = If(Cevaplar.Count > 0 AndAlso TypeOf Cevaplar.Peek() Is DialogResult, Cevaplar.Dequeue(), DialogResult.Yes)
            ElseIf tip.Name = "DialogForm" Then
                Dim sahip = tip.GetField("owner", Gizli).GetValue(f)
                If TypeOf sahip Is FileDialog AndAlso f IsNot Tıklanan Then
                    Dim yol As String = Cevaplar.Dequeue()
                    GetType(FileDialog).GetField("fileNameComboBox", Gizli).GetValue(sahip).Text = yol
                    ' Posted, so that a prompt the click opens (a file to overwrite) is answered by the next tick.
                    Tıklanan = f
                    Dim düğme = CType(GetType(FileDialog).GetField("openSaveButton", Gizli).GetValue(sahip), Button)
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        düğme.PerformClick()
                                                        Tıklanan = Nothing
                                                    End Sub))
                End If
            ElseIf HepsiniKapat AndAlso f.Modal AndAlso f.Visible Then
                Açılanlar.Add(tip.Name)
                f.Close()
            ElseIf tip.Name = "Frm0Giris" OrElse tip.Name = "AutoMessage" Then
                ' Without a window manager Mono raises no Activated, so AutoMessage would not close by itself.
                f.Close()
            End If
        Next
    End Sub

    Private ReadOnly Bekleyenler As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>
    ''' Runs iş on the next modal form of type T once it shows (its Load has run), as the user would
    ''' work in it; a form iş leaves open is then closed. Queue it before the click that opens the form.
    ''' An exception in iş lands in Mesajlar.
    ''' </summary>
    Public Sub Sonraki(Of T As Form)(iş As Action(Of T))
        Bekleyenler.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) iş(CType(f, T))))
    End Sub

    Private Sub Sonraki_Tick(sender As Object, e As EventArgs) Handles Saat.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Dim sıra = Bekleyenler.FindIndex(Function(b) b.Key Is f.GetType())
            If sıra < 0 OrElse Not f.Modal OrElse Not f.Visible Then Continue For
            Dim iş = Bekleyenler(sıra).Value
            Bekleyenler.RemoveAt(sıra)
            ' Posted, not run here: Mono fires no tick while one runs, so dialogs that iş opens would
            ' not be answered.
            f.BeginInvoke(New MethodInvoker(
                Sub()
                    Try
                        iş(f)
                    Catch ex As Exception
                        Mesajlar.Add(ex.ToString())
                    End Try
                    If Not f.IsDisposed AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                End Sub))
        Next
    End Sub

End Module

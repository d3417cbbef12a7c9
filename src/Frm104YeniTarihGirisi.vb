''' <summary>
''' Creates or edits one exam date-and-time row in the Tarihler table, keyed by a text code. The
''' constructor stores the code. Load fills the combos and then either finds the next unused code or
''' copies the existing row into the controls. Saving copies the controls into the string fields,
''' then inserts a row if the code is new. If the code exists and the user confirms, it records the
''' old date and time and runs updates that carry the new values into the other tables. The code
''' uses the connection conn and the recordsets rs and rs0, which are not declared in this class.
''' </summary>
Public Class Frm104YeniTarihGirisi

   Dim SQL As String
   ''' <summary>
   ''' The DT fields hold the values being saved. ESsınavTarihi and ESSınavSaati keep the row's date
   ''' and time from before an update, and TarihGüncelle uses them to find matching rows in the
   ''' other tables.
   ''' </summary>
   Dim DTSınavKodu, DTsınavTarihi, DTSınavGünü, DTSınavSaati, DTSınavOto, DTSınavSay, ESsınavTarihi, ESSınavSaati As String

   ''' <summary>
   ''' An empty code means new-entry mode, and Load reads DTSınavKodu to choose between generating a
   ''' code and loading a row.
   ''' </summary>
   Public Sub New(xSinavKodu As String)

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      If xSinavKodu = "" Then
         Me.Text = "YENİ TARİH GİRİŞİ"
      Else
         Me.Text = "TARİH DÜZENLE"
      End If

      DTSınavKodu = xSinavKodu
   End Sub

   Private Sub Frm104YeniTarihGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      ComboOtoDgt.Items.Clear()
      ComboOtoDgt.Items.Add("EVET")
      ComboOtoDgt.Items.Add("HAYIR")
      ComboOtoDgt.SelectedIndex = 0

      ComboSinavSayisi.Items.Clear()
      ' Items are the integers 1 to 20, so index 0 is 1.
      For i = 1 To 20
         ComboSinavSayisi.Items.Add(i)
      Next

      DTtarih.Value = Now()
      TxtGün.Text = SınavGünüAl(DTtarih.Value)
      ' A time-only string converts to today's date at 10:00, so only the time part of the picker
      ' matters.
      DTsaat.Value = Convert.ToDateTime("10:00")

      If DTSınavKodu = "" Then
         OtoSinavKoduAl()
         ComboOtoDgt.SelectedIndex = 0
         ComboSinavSayisi.SelectedIndex = 0
      Else
         TxtYerlestir(DTSınavKodu)
      End If

   End Sub

   ''' <summary>
   ''' Probes codes upward from 11 until one has no rows. For example, if "11" and "12" exist,
   ''' TxtKod gets "13". For whole numbers, the "00.##" format gives at least two digits and no
   ''' decimal part.
   ''' </summary>
   Sub OtoSinavKoduAl()
      Dim i As Integer = 11
      Dim xBiçim As String = "00.##"
      Dim xVar As Integer
      Dim xKod As String
      Do
         xVar = 0
         xKod = i.ToString(xBiçim)
         ' Counting distinct values of a single kod gives 0 or 1, so any positive count means the
         ' code is taken.
         Dim xSQL As String = "SELECT COUNT(*) FROM (SELECT DISTINCT kod FROM Tarihler where kod='" & xKod & "')"
         rs0 = New ADODB.Recordset
         rs0.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
         xVar = Val(rs0.Fields(0).Value)
         rs0.Close()
         rs0 = Nothing
         If xVar > 0 Then
            i = i + 1
         Else
            Exit Do
         End If

      Loop
      ' Setting TxtKod raises TextChanged, which enables the save button.
      TxtKod.Text = xKod
   End Sub

   ''' <summary>
   ''' If several rows share the code, the loop leaves the controls holding the last row. If there
   ''' is no row, the defaults set by Load stay.
   ''' </summary>
   Sub TxtYerlestir(xSinavKodu As String)

      SQL = "select * from Tarihler where kod='" & SqlMetin(xSinavKodu) & "'"
      rs = New ADODB.Recordset
      rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
      If rs.EOF And rs.BOF Then
      Else
         rs.MoveFirst()
         While Not rs.EOF
            TxtKod.Text = rs.Fields("kod").Value & ""
            DTtarih.Value = Convert.ToDateTime(rs.Fields("tarih").Value & "")
            ' Setting DTtarih above raises ValueChanged, which recomputes the day name. This line
            ' then replaces it with the stored day text.
            TxtGün.Text = rs.Fields("gün").Value & ""
            DTsaat.Value = Convert.ToDateTime(rs.Fields("saat").Value & "")
            ComboOtoDgt.Text = rs.Fields("otodgt").Value & ""
            ComboSinavSayisi.Text = rs.Fields("kaçsınav").Value & ""
            rs.MoveNext()
         End While
      End If
      rs.Close()
      rs = Nothing
   End Sub

   Private Sub DTtarih_ValueChanged(sender As Object, e As EventArgs) Handles DTtarih.ValueChanged
      TxtGün.Text = SınavGünüAl(DTtarih.Value)
   End Sub
   Private Sub DTtarih_Click(sender As Object, e As EventArgs) Handles DTtarih.Click
      TxtGün.Text = SınavGünüAl(DTtarih.Value)
   End Sub
   ''' <summary>
   ''' Weekday counting from Monday returns 1 to 7. For example, a Wednesday gives 3, which becomes
   ''' "Çarşamba". The result is returned as Object.
   ''' </summary>
   Function SınavGünüAl(xSınavTarihi As Date)
      Dim xSınavGünü As Object = ""
      Select Case Weekday(xSınavTarihi, FirstDayOfWeek.Monday)
         Case 1
            xSınavGünü = "Pazartesi"
         Case 2
            xSınavGünü = "Salı"
         Case 3
            xSınavGünü = "Çarşamba"
         Case 4
            xSınavGünü = "Perşembe"
         Case 5
            xSınavGünü = "Cuma"
         Case 6
            xSınavGünü = "Cumartesi"
         Case 7
            xSınavGünü = "Pazar"
      End Select
      Return xSınavGünü
   End Function

   Function SqlMetin(xDeğer As String) As String
      ' Doubles each single quote so the value can sit inside '…' SQL literals, e.g. O'Neil
      ' becomes O''Neil.
      Return Replace(xDeğer, "'", "''")
   End Function

   Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
      Try
         DTSınavKodu = TxtKod.Text
         ' Dates are stored as text in day.month.four-digit-year form with leading zeros.
         DTsınavTarihi = Convert.ToDateTime(DTtarih.Value).ToString("dd.MM.yyyy")
         DTSınavGünü = TxtGün.Text
         ' The time is stored as 24-hour text, e.g. 2:30 PM becomes "14:30".
         DTSınavSaati = Convert.ToDateTime(DTsaat.Value).ToString("HH:mm")
         DTSınavOto = ComboOtoDgt.Text
         DTSınavSay = ComboSinavSayisi.Text

         If DTSınavKodu = "" Then
            MsgBox(" YENİ butonuna tıklatarak sınav kodunun otomatik gelmesini sağlayınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
         End If

         SQL = "select * from Tarihler where kod='" & SqlMetin(DTSınavKodu) & "'"
         rs = New ADODB.Recordset
         rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
         ' No row for the code means a new record. Otherwise the user must confirm before the row
         ' is overwritten.
         If rs.EOF And rs.BOF Then
            TarihKaydet()
         Else
            If MsgBox(DTSınavKodu & " sınav kodlu tarih ve saat kayıtlı. Değitirilsin mi?" _
         , MsgBoxStyle.Question + MsgBoxStyle.YesNo, "DEĞİŞTİRME ONAYI") = MsgBoxResult.Yes Then
               ' The old values must be read before TarihGüncelle runs, because its WHERE clauses
               ' match the other tables on them.
               ESsınavTarihi = rs.Fields("tarih").Value & "" 'Güncellemede değişen kayıtlara erişim için
               ESSınavSaati = rs.Fields("saat").Value & "" 'Güncellemede değişen kayıtlara erişim için
               TarihGüncelle()
            End If
         End If
         rs.Close()
         rs = Nothing

         ' OK is set whether or not the user confirmed the change. On a modal form this closes the
         ' dialog.
         Me.DialogResult = DialogResult.OK
      Catch ex As Exception
         ' After an error, RealHata receives the error details and rs is released. DialogResult is
         ' not set, so the form stays open.
         RealHata(Err.Number, Err.Description)
         If rs IsNot Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
         rs = Nothing
         Me.Cursor = Cursors.Default
      End Try

   End Sub

   ''' <summary>
   ''' Opens the whole table only so AddNew can append a row. Every value, including the count, is
   ''' written as text.
   ''' </summary>
   Sub TarihKaydet()
      SQL = "select * from Tarihler"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
      rs0.AddNew()

      rs0.Fields("kod").Value = DTSınavKodu
      rs0.Fields("tarih").Value = DTsınavTarihi
      rs0.Fields("gün").Value = DTSınavGünü
      rs0.Fields("saat").Value = DTSınavSaati
      rs0.Fields("otodgt").Value = DTSınavOto
      rs0.Fields("kaçsınav").Value = DTSınavSay
      rs0.Update()
      rs0.Close()
      rs0 = Nothing

   End Sub
   ''' <summary>
   ''' Each UPDATE runs through Recordset.Open as an action query. The Tarihler row is found by
   ''' code, and kod is set to its own value.
   ''' </summary>
   Sub TarihGüncelle()
      SQL = "update Tarihler set kod='" & SqlMetin(DTSınavKodu) & "', tarih='" & SqlMetin(DTsınavTarihi) & "', gün='" & SqlMetin(DTSınavGünü) & "', saat='" & SqlMetin(DTSınavSaati) &
         "', otodgt='" & SqlMetin(DTSınavOto) & "', kaçsınav='" & SqlMetin(DTSınavSay) & "' where kod='" & SqlMetin(DTSınavKodu) & "'"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

      ' Rows in the following tables are matched by the old date and time, not by code.
      SQL = "update ögretmengörevleri set sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) &
         "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

      ' This table is matched and updated by date alone, and its time is not changed.
      SQL = "update müdüryardımcıları set sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) &
         "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "'"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

      SQL = "update sınavprogramı set sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) &
         "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


      SQL = "update ögrenciler set sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) &
         "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
      rs0 = New ADODB.Recordset
      rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

   End Sub

   Private Sub TxtKod_TextChanged(sender As Object, e As EventArgs) Handles TxtKod.TextChanged
      ' Saving is allowed only while a code is present.
      If TxtKod.Text.Length > 0 Then
         BtnKaydet.Enabled = True
      Else
         BtnKaydet.Enabled = False
      End If
   End Sub

   Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
      ' Resets DialogResult before closing, so the caller does not get OK from this button.
      Me.DialogResult = DialogResult.None
      Me.Close()
   End Sub

   Private Sub Frm104YeniTarihGirisi_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
   End Sub
End Class

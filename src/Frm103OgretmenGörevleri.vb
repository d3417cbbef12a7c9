' Shows the teachers with their duty counts and, for the chosen teacher, that teacher's exam
' duties from ÖgretmenGörevleri, and lets the user check duties and delete them. The current
' teacher is held in ÖgrtKod and ÖgrtAd, which the constructor, the load handler and a teacher
' click set, and GörevAL lists duties for. Deletion runs in a fixed order: GörevSil copies each
' checked row into the duty fields, ÖgretmenGörevSil matches database rows against those fields,
' then GörevAL reloads and the teacher's count is recomputed. Database access goes through the
' shared recordsets rs, rs0 and rs1 over conn.
Imports ADODB
Public Class Frm103OgretmenGörevleri

    ''' <summary>
    ''' Code and name of the current teacher; every duty query and delete filters on both together.
    ''' </summary>
    Dim ÖgrtKod As String
    Dim ÖgrtAd As String

    ''' <summary>
    ''' Scratch copy of the checked duty row being deleted, written by GörevSil and compared field
    ''' by field in ÖgretmenGörevSil.
    ''' </summary>
    Dim GörevAdı As String
    Dim SınavTarihi As String
    Dim SınavSaati As String
    Dim DersAdı As String
    Dim DersSeviye As String
    Dim SınavTürü As String
    Dim Sql As String = ""

    ''' <summary>
    ''' The teacher passed here is the one the load handler tries to select first.
    ''' </summary>
    Public Sub New(ByVal xÖgrtKod As String, ByVal xÖgrtAd As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ÖgrtKod = xÖgrtKod
        ÖgrtAd = xÖgrtAd

    End Sub

    Private Sub BtnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSil.Click
        ' After deleting, the duty list is reloaded, which also clears the checks.
        If MsgBox("Seçili görevler " + ÖgrtAd + "' dan SİLİNECEK. EMİN MİSİNİZ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SİLME ONAYI") = MsgBoxResult.Yes Then
            GörevSil()
            GörevAL(ÖgrtKod, ÖgrtAd)
            ' The count goes on the teacher row whose code and name match the current teacher.
            For Each TLI As ListViewItem In LVögretmenler.Items
                If TLI.SubItems(1).Text = ÖgrtKod And TLI.SubItems(2).Text = ÖgrtAd Then TLI.SubItems(3).Text = ÖgrtGörevSay(ÖgrtKod, ÖgrtAd)
            Next
            BtnSil.Enabled = False
            CHtümünüSec.Checked = False
        End If
    End Sub

    Public Sub GörevSil()
        ' Without a current teacher there is no row to filter on, so nothing is deleted.
        If ÖgrtAd = "" Then
            MsgBox("Öğretmen seçiniz...", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Each checked row triggers its own query over all of the teacher's duties.
        For i = 0 To LVgörevler.Items.Count - 1
            If LVgörevler.Items.Item(i).Checked = True Then
                GörevAdı = LVgörevler.Items.Item(i).SubItems(1).Text
                SınavTarihi = LVgörevler.Items.Item(i).SubItems(2).Text
                SınavSaati = LVgörevler.Items.Item(i).SubItems(3).Text
                DersAdı = LVgörevler.Items.Item(i).SubItems(4).Text
                DersSeviye = LVgörevler.Items.Item(i).SubItems(5).Text
                SınavTürü = LVgörevler.Items.Item(i).SubItems(6).Text

                ÖgretmenGörevSil()
            End If
        Next i

    End Sub

    Public Sub ÖgretmenGörevSil()
        rs1 = New ADODB.Recordset
        ' Single quotes are doubled so that names containing an apostrophe stay valid inside the
        ' SQL literal.
        Sql = "select * from ÖgretmenGörevleri where kod='" + Replace(ÖgrtKod, "'", "''") + "' and adsoyad='" + Replace(ÖgrtAd, "'", "''") + "'"
        rs1.Open(Sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the query returned no rows.
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While Not rs1.EOF
                ' Appending "" turns a Null field into an empty string, so the comparisons work.
                ' The date is rebuilt as sınavtarihi, a space, then sınavgünü, so "X" and "Y" give
                ' "X Y", exactly as GörevAL filled column 2. Every row equal in all six columns is
                ' deleted, so identical duplicates go together. ögrencisayısı is not compared.
                If GörevAdı = rs1.Fields("görevadı").Value & "" And
                    DersAdı = rs1.Fields("dersadı").Value & "" And
                    DersSeviye = rs1.Fields("dersseviye").Value & "" And
                    SınavTürü = rs1.Fields("sınavtürü").Value & "" And
                    SınavTarihi = rs1.Fields("sınavtarihi").Value & "" & " " & rs1.Fields("sınavgünü").Value & "" And
                    SınavSaati = rs1.Fields("sınavsaati").Value & "" Then
                    rs1.Delete()
                    rs1.Update()
                End If
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Sub

    Private Sub LVgörevler_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVgörevler.SelectedIndexChanged

    End Sub

    Private Sub Btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnkapat.Click
        Me.Close()
    End Sub

    Private Sub LVögretmenler_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVögretmenler.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each Checked change raises LVgörevler.ItemChecked, which keeps BtnSil enabled in step with
    ''' the checks.
    ''' </summary>
    Private Sub CHtümünüSec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHtümünüSec.CheckedChanged
        Cursor = Cursors.WaitCursor

        With LVgörevler
            If CHtümünüSec.Checked = True Then
                For i = 0 To .Items.Count - 1
                    .Items.Item(i).Checked = True
                Next i
            Else
                For i = 0 To .Items.Count - 1
                    .Items.Item(i).Checked = False
                Next i
            End If
        End With
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the duty columns, loads the teachers, and shows the first teacher's duties. It then
    ''' looks for the teacher given to the constructor, and if found selects it and reloads its
    ''' duties. Finally the current-teacher fields are taken from the first entry of SelectedItems.
    ''' </summary>
    Private Sub Frm_03OgretmenGörevleri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon

        With LVgörevler
            .Items.Clear()
            .View = View.Details
            ' Column order fixes the SubItems indices 1 to 6 that GörevSil reads back, and index 7
            ' holds the student count.
            .Columns.Add("SR", 50)
            .Columns.Add("GÖREV ADI", 80)
            .Columns.Add("SINAV TARİHİ", 130)
            .Columns.Add("SINAV SAATİ", 80)
            .Columns.Add("DERS ADI", 130)
            .Columns.Add("SEVİYE", 70)
            .Columns.Add("SINAV TÜRÜ", 80)
            .Columns.Add("ÖĞR SAYISI", 80)
        End With

        ÖgretmenYükle()

        With LVögretmenler
            If .Items.Count > 0 Then
                .Items.Item(0).Selected = True
                GörevAL(.SelectedItems.Item(0).SubItems(1).Text, .SelectedItems.Item(0).SubItems(2).Text)
                For i = 0 To .Items.Count - 1
                    If .Items.Item(i).SubItems(1).Text = ÖgrtKod And .Items.Item(i).SubItems(2).Text = ÖgrtAd Then
                        .Items.Item(i).Selected = True
                        ÖgrtKod = .Items.Item(i).SubItems(1).Text
                        ÖgrtAd = .Items.Item(i).SubItems(2).Text
                        GörevAL(ÖgrtKod, ÖgrtAd)
                        Exit For
                    End If
                Next
                ÖgrtKod = .SelectedItems.Item(0).SubItems(1).Text
                ÖgrtAd = .SelectedItems.Item(0).SubItems(2).Text
            End If
        End With
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills one row per teacher with a running number, the code, the name and a duty count. The
    ''' count needs a separate COUNT query for each teacher.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        Dim LI As ListViewItem

        With LVögretmenler

            .Items.Clear()
            Dim Sıra As Integer = 1

            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    LI = New ListViewItem
                    LI.Text = Sıra.ToString
                    LI.SubItems.Add(rs.Fields("kod").Value & "")
                    LI.SubItems.Add(rs.Fields("adsoyad").Value & "")
                    LI.SubItems.Add(ÖgrtGörevSay(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & ""))

                    LVögretmenler.Items.Add(LI)
                    Sıra = Sıra + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

        End With

        ' Sizes the columns to fit their header text.
        LVögretmenler.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Counts the duty rows matching both code and name; Val turns the COUNT value into a number,
    ''' which the caller puts into a list cell.
    ''' </summary>
    Function ÖgrtGörevSay(ByVal xÖgrtTC As String, ByVal xÖgrtAd As String)

        Dim ÖgrSayı As Object = 0

        ' Quotes are doubled as in the other queries.
        Dim DoğrulatSql As String = "SELECT COUNT(*) FROM ÖgretmenGörevleri where kod='" + Replace(xÖgrtTC, "'", "''") + "' and adsoyad='" + Replace(xÖgrtAd, "'", "''") + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(DoğrulatSql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ÖgrSayı = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        Return ÖgrSayı
    End Function

    ''' <summary>
    ''' The delete button is enabled only while at least one duty is checked.
    ''' </summary>
    Private Sub LVgörevler_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVgörevler.ItemChecked
        If LVgörevler.CheckedItems.Count > 0 Then
            BtnSil.Enabled = True
        Else
            BtnSil.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking a teacher makes the selected row current and reloads its duties.
    ''' </summary>
    Private Sub LVögretmenler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVögretmenler.Click
        With LVögretmenler
            ÖgrtKod = .SelectedItems.Item(0).SubItems(1).Text
            ÖgrtAd = .SelectedItems.Item(0).SubItems(2).Text
        End With
        GörevAL(ÖgrtKod, ÖgrtAd)
    End Sub

    ''' <summary>
    ''' Reloads the duty list for the given code and name. Clearing the select-all box first
    ''' unchecks the old rows through its handler, so no stale checks survive the reload.
    ''' </summary>
    Public Sub GörevAL(ByVal xTCNO As String, ByVal xAdSoyad As String)
        Dim LI As ListViewItem

        CHtümünüSec.Checked = False
        Dim sıra As Integer = 1

        With LVgörevler

            .Items.Clear()

            rs = New ADODB.Recordset

            Sql = "select * from ÖgretmenGörevleri where kod='" + Replace(xTCNO, "'", "''") + "' and adsoyad='" + Replace(xAdSoyad, "'", "''") + "'"
            rs.Open(Sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    LI = New ListViewItem
                    LI.Text = sıra.ToString
                    LI.SubItems.Add(rs.Fields("görevadı").Value & "")
                    ' Date and day share one column joined by a space; ÖgretmenGörevSil relies on
                    ' this exact form to find the row again.
                    LI.SubItems.Add(rs.Fields("sınavtarihi").Value & " " & rs.Fields("sınavgünü").Value & "")
                    LI.SubItems.Add(rs.Fields("sınavsaati").Value & "")
                    LI.SubItems.Add(rs.Fields("dersadı").Value & "")
                    LI.SubItems.Add(rs.Fields("dersseviye").Value & "")
                    LI.SubItems.Add(rs.Fields("sınavtürü").Value & "")
                    LI.SubItems.Add(rs.Fields("ögrencisayısı").Value & "")
                    LVgörevler.Items.Add(LI)
                    sıra = sıra + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With

    End Sub

End Class

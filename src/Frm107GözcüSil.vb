''' <summary>
''' Lists the teachers holding the "GÖZCÜ" duty for one exam session and deletes the ones the user
''' ticks. The session's date and time come from the constructor. On load, GörevGöster fills
''' GridGözcüler from ÖgretmenGörevleri, and the form closes with a warning if nothing comes back.
''' Clicking column 1 toggles a row's tick, and SeçimKontrol enables the delete button only while at
''' least one row is ticked. After confirmation, DersGözcüSil issues one delete per ticked row, then
''' the grid is reloaded and the form closes; the column positions 1–7 are shared by loading,
''' selection and deletion.
''' </summary>
Public Class Frm107GözcüSil
    Dim SnvKod, SnvTrh, SnvGün, SnvSat As String
    Dim GörevAdı As String
    ''' <summary>
    ''' Only SnvTrh and SnvSat filter the queries; SnvKod and SnvGün are only shown in the text
    ''' boxes.
    ''' </summary>
    Public Sub New(ByVal xSnvKod As String, ByVal xSnvTrh As String, ByVal xSnvGün As String, ByVal xSnvSat As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SnvKod = xSnvKod
        SnvTrh = xSnvTrh
        SnvGün = xSnvGün
        SnvSat = xSnvSat
    End Sub
    Private Sub Frm107GözcüSil_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        ' Starts disabled because nothing is ticked yet; SeçimKontrol turns it back on.
        BtnGözcüSil.Enabled = False
        ' Must be set before GörevGöster runs, since its query filters on this duty name.
        GörevAdı = "GÖZCÜ"

        TextBox1.Text = SnvKod
        TextBox2.Text = SnvTrh
        TextBox3.Text = SnvGün
        TextBox4.Text = SnvSat

        GörevGöster()
        Me.Cursor = Cursors.Default

        ' Checked after the grid is filled, so a session with no matching rows closes the form
        ' from within Load.
        If GridGözcüler.Rows.Count <= 0 Then
            MsgBox("Atanmış gözcü yok.", MsgBoxStyle.Critical, "UYARI")
            Me.Close()
        End If
    End Sub
    Sub GörevGöster()
        Dim sorgu As String
        Dim yenidegerler As String()
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor
        With GridGözcüler
            .Rows.Clear()
            ' Single quotes in the date and time are doubled so they stay inside the SQL string
            ' literals.
            sorgu = "select * from ÖgretmenGörevleri where sınavtarihi='" & Replace(SnvTrh, "'", "''") & "' and sınavsaati='" & Replace(SnvSat, "'", "''") & "' and görevadı='" & GörevAdı & "'"

            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' EOF and BOF both true means an empty result, so nothing is added and the grid stays
            ' cleared.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    'gridde birşey göstermeden önce satır sayısını alıyoruz
                    i = .Rows.Count + 1

                    ' The one-element array fills only column 0 with the row number, leaving the
                    ' tick column empty; columns 2–7 are set below.
                    ReDim yenidegerler(0 To 0)
                    yenidegerler(0) = i.ToString
                    .Rows.Add(yenidegerler)

                    ' Appending "" turns a DBNull field into an empty string.
                    .Rows(i - 1).Cells(2).Value = rs.Fields("dersadı").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("dersseviye").Value & ""
                    .Rows(i - 1).Cells(4).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(i - 1).Cells(5).Value = rs.Fields("ögrencisayısı").Value & ""
                    .Rows(i - 1).Cells(6).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(i - 1).Cells(7).Value = rs.Fields("görevadı").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnGözcüSil_Click(sender As System.Object, e As System.EventArgs) Handles BtnGözcüSil.Click

        Dim cevap As Integer
        cevap = MsgBox("Seçili derslerin gözcüleri silinecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Silme Onayı")

        If cevap = MsgBoxResult.Yes Then
            DersGözcüSil()
            ' The grid is reloaded before the info message is shown and the form closes.
            GörevGöster()
            Dim Uyarı As New AutoMessage("BİLGİ", "Seçili derslerin gözcüleri silindi.", 1, 1)
            Dim answer As DialogResult = Uyarı.ShowDialog()
            Me.Close()
        End If
    End Sub
    Sub DersGözcüSil()
        Dim sorgu As String

        GörevAdı = "GÖZCÜ"
        With GridGözcüler
            For k As Integer = 0 To .Rows.Count - 1
                ' Only rows whose column 1 value is True are deleted, each with its own delete
                ' statement run through rs.
                If .Rows(k).Cells(1).Value = True Then

                    ' A row is matched on this session's date and time plus lesson, level, exam type,
                    ' teacher and duty, so reordering grid columns changes what is deleted.
                    sorgu = "delete from ÖgretmenGörevleri where sınavtarihi='" & Replace(SnvTrh, "'", "''") & "' and sınavsaati='" & Replace(SnvSat, "'", "''") & "' and dersadı='" & Replace(.Rows(k).Cells(2).Value & "", "'", "''") & "' and dersseviye='" & Replace(.Rows(k).Cells(3).Value & "", "'", "''") & "' and sınavtürü='" & Replace(.Rows(k).Cells(4).Value & "", "'", "''") & "' and adsoyad='" & Replace(.Rows(k).Cells(6).Value & "", "'", "''") & "' and görevadı='" & Replace(.Rows(k).Cells(7).Value & "", "'", "''") & "'"
                    rs = New ADODB.Recordset
                    rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If
            Next
        End With

    End Sub

    Private Sub GridGözcüler_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridGözcüler.CellContentClick

    End Sub

    Private Sub GridGözcüler_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridGözcüler.CellClick

        With GridGözcüler

            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor

                ' The tick is toggled in code on any click in column 1; Convert.ToBoolean reads an
                ' unset value as False, so the first click sets it to True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                End If
            End If
        End With
        ' Runs after every cell click, not only in column 1, so the button state is always
        ' re-evaluated.
        SeçimKontrol()
    End Sub
    Sub SeçimKontrol()
        ' Disabled first and re-enabled only if some row is ticked, so unticking the last row
        ' leaves it off.
        BtnGözcüSil.Enabled = False

        With GridGözcüler
            Dim seçimyapıldı As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    BtnGözcüSil.Enabled = True
                End If
            Next
        End With

    End Sub

    Private Sub BtnKapat_Click(sender As System.Object, e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GridGözcüler_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridGözcüler.ColumnStateChanged
        Dim dgwSender As DataGridView = DirectCast(sender, DataGridView)
        ' In full-row-select mode, the header's selection colour is set to the normal header
        ' background so selected column headers do not appear highlighted.
        If dgwSender.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgwSender.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class

' A stand-in for ADO (ADODB): only the members the program calls, handing the work on to SQLite through Mono.Data.Sqlite.
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockOptimistic = 3
    End Enum

    Public Enum CommandTypeEnum
        adCmdUnspecified = -1
    End Enum

    Public Enum AffectEnum
        adAffectCurrent = 1
    End Enum

    Public Enum DataTypeEnum
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum

    Friend Module SqlText
        Private Const Capitals As String = "ÖÜÇŞĞİ"
        Private Const Smalls As String = "öüçşği"

        ' Access takes names that differ only in letter case as one name; SQLite folds only ASCII letters.
        ' So the Turkish capitals are made small everywhere outside the quoted literals.
        Public Function FoldSql(sql As String) As String
            Dim sb As New StringBuilder(sql.Length)
            Dim quoted As Boolean = False
            For Each c As Char In sql
                If c = "'"c Then quoted = Not quoted
                sb.Append(If(quoted, c, FoldTurkish(c)))
            Next
            Return sb.ToString()
        End Function

        Private Function FoldTurkish(c As Char) As Char
            Dim i As Integer = Capitals.IndexOf(c)
            Return If(i < 0, c, Smalls(i))
        End Function

        ' A field name folded the way SQLite and FoldSql fold names, for finding a field whatever its case.
        Public Function FoldName(name As String) As String
            Dim sb As New StringBuilder(name.Length)
            For Each c As Char In name
                sb.Append(If(c >= "A"c AndAlso c <= "Z"c, ChrW(AscW(c) + 32), FoldTurkish(c)))
            Next
            Return sb.ToString()
        End Function

        ' Every column is text: Nothing and DBNull are NULL, a Boolean is "True"/"False", anything else its string form.
        Public Function ToDb(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            Return Convert.ToString(v)
        End Function
    End Module

    Public Class Connection
        Private Db As SqliteConnection

        ' Takes the database file path, or a connection string such as "Data Source=...".
        Public Sub Open(connectionString As String)
            ' Opening an already open connection first closes it here, whereas ADO raises an
            ' error.
            Close()
            If connectionString.IndexOf("="c) < 0 Then connectionString = "Data Source=" & connectionString
            Db = New SqliteConnection(connectionString)
            Db.Open()
        End Sub

        ' Releases the file, so it can be copied, replaced or deleted.
        Public Sub Close()
            ' Closing a connection that is already closed does nothing here, whereas ADO raises an
            ' error.
            If Db Is Nothing Then Return
            Db.Close()
            Db.Dispose()
            Db = Nothing
            SqliteConnection.ClearAllPools()
        End Sub

        ''' <summary>
        ''' Runs the statement and returns nothing, unlike ADO, whose Execute returns a Recordset
        ''' for the result.
        ''' </summary>
        Public Sub Execute(sql As String)
            Run(sql, Nothing, Nothing)
        End Sub

        Public Sub BeginTrans()
            Execute("begin")
        End Sub

        Public Sub CommitTrans()
            Execute("commit")
        End Sub

        Public Sub RollbackTrans()
            Execute("rollback")
        End Sub

        ' Runs one statement with its ? values in order. Given a list, reads all the rows into it and returns the column names.
        Friend Function Run(sql As String, values As IEnumerable(Of Object), rows As List(Of Object())) As String()
            If Db Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Using cmd As SqliteCommand = Db.CreateCommand()
                cmd.CommandText = FoldSql(sql)
                If values IsNot Nothing Then
                    For Each v As Object In values
                        Dim p As SqliteParameter = cmd.CreateParameter()
                        p.Value = v
                        cmd.Parameters.Add(p)
                    Next
                End If
                If rows Is Nothing Then
                    cmd.ExecuteNonQuery()
                    Return Nothing
                End If
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    Dim names(rd.FieldCount - 1) As String
                    For i As Integer = 0 To names.Length - 1
                        names(i) = rd.GetName(i)
                    Next
                    While rd.Read()
                        Dim vals(names.Length - 1) As Object
                        rd.GetValues(vals)
                        rows.Add(vals)
                    End While
                    Return names
                End Using
            End Using
        End Function
    End Class

    Public Class Parameter
        Friend Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly List As New List(Of Parameter)

        Public Sub Append(p As Parameter)
            List.Add(p)
        End Sub
    End Class

    ' The ? marks are bound by position, in the order the parameters are appended; names, types and sizes do not matter.
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters

        ''' <summary>
        ''' Name, Type, Direction and Size are ignored and only Value is kept, so a value is not
        ''' converted to the declared type as ADO would convert it.
        ''' </summary>
        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adVarWChar,
                                        Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter With {.Value = Value}
        End Function
    End Class

    Public Class Field
        Private ReadOnly Owner As Recordset
        Private ReadOnly Index As Integer

        Friend Sub New(owner As Recordset, index As Integer)
            Me.Owner = owner
            Me.Index = index
        End Sub

        Public Property Value As Object
            Get
                Return Owner.GetValue(Index)
            End Get
            Set(v As Object)
                Owner.SetValue(Index, v)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly Owner As Recordset

        Friend Sub New(owner As Recordset)
            Me.Owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Field
            Get
                Return New Field(Owner, Owner.FieldIndex(index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Owner.Names.Length
            End Get
        End Property
    End Class

    ' Open reads the whole result into memory at once, so no SQLite lock is held while other recordsets write.
    ' A "select * from <table> [where ...]" set is updatable: each row keeps its hidden rowid.
    Public Class Recordset
        Private Class Row
            Public Vals As Object()
            Public Id As Long = -1
            Public Deleted As Boolean
        End Class

        Private Cn As Connection
        Private Table As String
        Friend Names As String() = {}
        Private ReadOnly Rows As New List(Of Row)
        Private Pos As Integer
        Private ReadOnly Dirty As New List(Of Integer)
        Private Adding As Boolean
        Public ReadOnly Property Fields As Fields

        Public Sub New()
            Fields = New Fields(Me)
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Field
            Get
                Return Fields(index)
            End Get
        End Property

        ' Source is SQL text with ActiveConnection, or a Command. Text that returns no rows is run and leaves the recordset empty.
        Public Sub Open(Source As Object, Optional ActiveConnection As Object = Nothing,
                        Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                        Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            ' An open recordset is closed and reopened here, whereas ADO raises an error.
            ' CursorType, LockType and Options are ignored, so even with adOpenDynamic every
            ' recordset is a snapshot that does not show rows that other recordsets change later.
            Close()
            Dim sql As String
            Dim values As New List(Of Object)
            Dim cmd As Command = TryCast(Source, Command)
            If cmd IsNot Nothing Then
                sql = cmd.CommandText
                Cn = cmd.ActiveConnection
                For Each p As Parameter In cmd.Parameters.List
                    values.Add(ToDb(p.Value))
                Next
            Else
                sql = CStr(Source)
                Cn = CType(ActiveConnection, Connection)
            End If
            If Cn Is Nothing Then Throw New InvalidOperationException("No connection given.")
            sql = FoldSql(sql)
            Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant
            If Not Regex.IsMatch(sql, "^\s*(select|pragma)\b", Opt) Then
                Cn.Run(sql, values, Nothing)
                Close()
                Return
            End If
            Dim m As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+([^\s(),;]+)(\s+where\s[\s\S]*)?\s*$", Opt)
            Dim skip As Integer = 0
            If m.Success Then
                Table = m.Groups(1).Value
                sql = "select rowid, * from " & sql.Substring(m.Groups(1).Index)
                skip = 1
            End If
            Dim raw As New List(Of Object())
            Dim all As String() = Cn.Run(sql, values, raw)
            ReDim Names(all.Length - skip - 1)
            Array.Copy(all, skip, Names, 0, Names.Length)
            For Each r As Object() In raw
                Dim row As New Row With {.Vals = New Object(Names.Length - 1) {}}
                Array.Copy(r, skip, row.Vals, 0, Names.Length)
                If skip = 1 Then row.Id = Convert.ToInt64(r(0))
                Rows.Add(row)
            Next
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Cn Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public ReadOnly Property EditMode As EditModeEnum
            Get
                If Adding Then Return EditModeEnum.adEditAdd
                Return If(Dirty.Count = 0, EditModeEnum.adEditNone, EditModeEnum.adEditInProgress)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Pos >= Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                ' True only when no undeleted row is left, whatever the position, unlike ADO,
                ' where BOF marks the position before the first record.
                Return Not Rows.Exists(Function(r) Not r.Deleted)
            End Get
        End Property

        Public Sub MoveFirst()
            Update()
            Pos = 0
            SkipDeleted()
        End Sub

        Public Sub MoveNext()
            Update()
            If Pos < Rows.Count Then Pos += 1
            SkipDeleted()
        End Sub

        Private Sub SkipDeleted()
            While Pos < Rows.Count AndAlso Rows(Pos).Deleted
                Pos += 1
            End While
        End Sub

        Public Sub AddNew()
            Update()
            If Table Is Nothing Then Throw New InvalidOperationException("The recordset is not updatable.")
            Dim row As New Row With {.Vals = New Object(Names.Length - 1) {}}
            For i As Integer = 0 To Names.Length - 1
                row.Vals(i) = DBNull.Value
            Next
            Rows.Add(row)
            Pos = Rows.Count - 1
            Adding = True
        End Sub

        ' Writes the new row (INSERT) or the changed fields of the current row (UPDATE by rowid); otherwise does nothing.
        Public Sub Update()
            If Not Adding AndAlso Dirty.Count = 0 Then Return
            If Table Is Nothing Then Throw New InvalidOperationException("The recordset is not updatable.")
            Dim row As Row = Rows(Pos)
            Dim cols As New List(Of String)
            Dim values As New List(Of Object)
            For Each i As Integer In Dirty
                cols.Add("""" & Names(i) & """")
                values.Add(row.Vals(i))
            Next
            If Adding Then
                If cols.Count = 0 Then
                    Cn.Run("insert into " & Table & " default values", Nothing, Nothing)
                Else
                    Cn.Run("insert into " & Table & " (" & String.Join(", ", cols) & ") values (" &
                           String.Join(", ", cols.ConvertAll(Function(c) "?")) & ")", values, Nothing)
                End If
                Dim id As New List(Of Object())
                Cn.Run("select last_insert_rowid()", Nothing, id)
                row.Id = Convert.ToInt64(id(0)(0))
            Else
                values.Add(row.Id)
                Cn.Run("update " & Table & " set " & String.Join(", ", cols.ConvertAll(Function(c) c & "=?")) &
                       " where rowid=?", values, Nothing)
            End If
            Adding = False
            Dirty.Clear()
        End Sub

        ' Drops a row begun with AddNew; changed fields of a stored row are not written, though they keep their new values here.
        Public Sub CancelUpdate()
            ' ADO restores the values an edited stored row had before the edit; this stub does
            ' not.
            If Adding Then Rows.RemoveAt(Pos)
            Adding = False
            Dirty.Clear()
        End Sub

        ' Deletes the current row at once; it stays current until the next move, which passes over it.
        Public Sub Delete(Optional AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
            Dim row As Row = Current()
            If Table Is Nothing Then Throw New InvalidOperationException("The recordset is not updatable.")
            If Not Adding Then Cn.Run("delete from " & Table & " where rowid=?", New Object() {row.Id}, Nothing)
            row.Deleted = True
            Adding = False
            Dirty.Clear()
        End Sub

        ''' <summary>
        ''' Closing a closed recordset, or one with an edit in progress, raises no error here as it
        ''' does in ADO: unsaved field changes and a row begun with AddNew are simply dropped.
        ''' </summary>
        Public Sub Close()
            Cn = Nothing
            Table = Nothing
            Names = New String() {}
            Rows.Clear()
            Pos = 0
            Dirty.Clear()
            Adding = False
        End Sub

        Private Function Current() As Row
            If Pos >= Rows.Count OrElse Rows(Pos).Deleted Then
                Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            End If
            Return Rows(Pos)
        End Function

        Friend Function FieldIndex(index As Object) As Integer
            If TypeOf index Is String Then
                Dim key As String = FoldName(CStr(index))
                For i As Integer = 0 To Names.Length - 1
                    If FoldName(Names(i)) = key Then Return i
                Next
            Else
                Dim i As Integer = CInt(index)
                If i >= 0 AndAlso i < Names.Length Then Return i
            End If
            Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & CStr(index))
        End Function

        Friend Function GetValue(i As Integer) As Object
            Return Current().Vals(i)
        End Function

        Friend Sub SetValue(i As Integer, v As Object)
            Current().Vals(i) = ToDb(v)
            If Not Dirty.Contains(i) Then Dirty.Add(i)
        End Sub
    End Class

End Namespace

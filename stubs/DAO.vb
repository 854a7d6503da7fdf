' Stand-in for DAO, the COM library over the Jet engine, which can't be had here. It keeps each
' database in an SQLite file (Mono.Data.Sqlite) and runs the program's Jet SQL on it through JetSql.
' Only the members the program calls are here.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class DBEngine
        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Name, False)
        End Function

        ''' <summary>
        ''' Locale is ignored and an SQLite file is made, unlike DAO, where the locale sets the new
        ''' database's collating order.
        ''' </summary>
        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String) As Database
            Return New Database(Name, True)
        End Function

        ''' <summary>
        ''' Index is ignored and every call gives a new Workspace over the shared transaction state,
        ''' unlike DAO, where an index out of range raises an error.
        ''' </summary>
        Public ReadOnly Property Workspaces(ByVal Index As Integer) As Workspace
            Get
                Return New Workspace
            End Get
        End Property
    End Class

    ' The default workspace: after BeginTrans, every database written to stays in one transaction
    ' until CommitTrans or Rollback.
    Public Class Workspace
        Friend Shared Active As Boolean
        Friend Shared ReadOnly Pending As New Dictionary(Of Database, SqliteTransaction)

        ''' <summary>
        ''' Calls don't nest: one CommitTrans or Rollback ends everything begun, unlike DAO, which
        ''' nests transactions.
        ''' </summary>
        Public Sub BeginTrans()
            Active = True
        End Sub

        Public Sub CommitTrans()
            EndTrans(True)
        End Sub

        Public Sub Rollback()
            EndTrans(False)
        End Sub

        ''' <summary>
        ''' Without a BeginTrans, CommitTrans and Rollback do nothing here, where DAO raises an
        ''' error.
        ''' </summary>
        Private Shared Sub EndTrans(ByVal Commit As Boolean)
            For Each oTrans As SqliteTransaction In Pending.Values
                If Commit Then oTrans.Commit() Else oTrans.Rollback()
            Next
            Pending.Clear()
            Active = False
        End Sub
    End Class

    Public Class Database
        Friend ReadOnly Conn As SqliteConnection
        Private ReadOnly TableColumns As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal Name As String, ByVal Create As Boolean)
            Dim sFile As String = Name
            If IO.Path.DirectorySeparatorChar = "/"c Then sFile = sFile.Replace("\"c, "/"c)
            If IO.File.Exists(sFile) = Create Then
                Throw New InvalidOperationException(IIf(Create, "Database already exists.", "Could not find file '" & Name & "'."))
            End If
            Conn = New SqliteConnection("Data Source=" & sFile)
            Conn.Open()
        End Sub

        ''' <summary>
        ''' Options is ignored: outside BeginTrans any error rolls back the whole call, which in DAO
        ''' only dbFailOnError asks for.
        ''' </summary>
        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            Dim oSql As JetSql = JetSql.Translate(Query)
            Dim oTrans As SqliteTransaction = If(Workspace.Active, Nothing, Conn.BeginTransaction())
            Try
                For Each sStatement As String In oSql.Statements
                    RunCommand(sStatement, Nothing, oSql).ExecuteNonQuery()
                Next
                oTrans?.Commit()
            Catch ex As SqliteException
                oTrans?.Rollback()
                Throw New InvalidOperationException(ex.Message & " in: " & Query, ex)
            End Try
            If oSql.IsDdl Then TableColumns.Clear()
        End Sub

        ''' <summary>
        ''' Type, Options and LockEdit are ignored. The query runs only when rows are first read, so
        ''' bad SQL raises then rather than here as in DAO, and the rows stay a fixed copy.
        ''' </summary>
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return New Recordset(Me, JetSql.Translate(Name), Name, Nothing)
        End Function

        ''' <summary>
        ''' Name is ignored: a named QueryDef is not saved, unlike DAO, which adds it to QueryDefs.
        ''' </summary>
        Public Function CreateQueryDef(ByVal Name As String, ByVal SQLText As String) As QueryDef
            Return New QueryDef(Me, SQLText)
        End Function

        Friend Function RunCommand(ByVal sSql As String, ByVal Values As Dictionary(Of String, Object), ByVal oSql As JetSql) As SqliteCommand
            If Workspace.Active AndAlso Not Workspace.Pending.ContainsKey(Me) Then Workspace.Pending(Me) = Conn.BeginTransaction()
            Dim cmd As New SqliteCommand(sSql, Conn)
            If Values IsNot Nothing Then
                For Each kv As KeyValuePair(Of String, Object) In Values
                    Dim v As Object = kv.Value
                    If oSql IsNot Nothing AndAlso oSql.LikeParameters.Contains(kv.Key) Then v = JetSql.LikePattern(CStr(v))
                    If TypeOf v Is Date Then v = CDate(v).ToString(JetSql.DateFormat, CultureInfo.InvariantCulture)
                    cmd.Parameters.Add(New SqliteParameter("@" & kv.Key, If(v, DBNull.Value)))
                Next
            End If
            Return cmd
        End Function

        ' Column name -> declared SQLite type, for the table an AddNew writes to.
        Friend Function Columns(ByVal Table As String) As Dictionary(Of String, String)
            Dim Result As Dictionary(Of String, String) = Nothing
            If Not TableColumns.TryGetValue(Table, Result) Then
                Result = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Using r As SqliteDataReader = New SqliteCommand("PRAGMA table_info([" & Table & "])", Conn).ExecuteReader()
                    While r.Read()
                        Result(CStr(r("name"))) = CStr(r("type")).ToUpperInvariant()
                    End While
                End Using
                If Result.Count = 0 Then Throw New InvalidOperationException("The Microsoft Jet database engine cannot find the input table or query '" & Table & "'.")
                TableColumns(Table) = Result
            End If
            Return Result
        End Function
    End Class

    Public Class QueryDef
        Private ReadOnly Db As Database
        Private ReadOnly Sql As JetSql
        Private ReadOnly Text As String
        Public ReadOnly Property Parameters As New Parameters

        Friend Sub New(ByVal oDb As Database, ByVal SQLText As String)
            Db = oDb
            Text = SQLText
            Sql = JetSql.Translate(SQLText)
            For Each sName As String In Sql.ParameterNames
                Parameters.Items(sName) = New Parameter
            Next
        End Sub

        Public Function OpenRecordset(Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing) As Recordset
            Return New Recordset(Db, Sql, Text, Values())
        End Function

        Public Sub Execute(Optional ByVal Options As Object = Nothing)
            Try
                Db.RunCommand(Sql.Statements(0), Values(), Sql).ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New InvalidOperationException(ex.Message & " in: " & Text, ex)
            End Try
        End Sub

        Private Function Values() As Dictionary(Of String, Object)
            Dim Result As New Dictionary(Of String, Object)
            For Each kv As KeyValuePair(Of String, Parameter) In Parameters.Items
                Result(kv.Key) = kv.Value.Value
            Next
            Return Result
        End Function
    End Class

    Public Class Parameters
        Friend ReadOnly Items As New Dictionary(Of String, Parameter)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Found by name only, unlike DAO, which also takes a position.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Parameter
            Get
                If Not Items.ContainsKey(Name) Then Throw New InvalidOperationException("Item not found in this collection.")
                Return Items(Name)
            End Get
        End Property
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

    Public Class Recordset
        Private ReadOnly Db As Database
        Private ReadOnly Sql As JetSql
        Private ReadOnly Text As String
        Private ReadOnly Values As Dictionary(Of String, Object)
        Private Names As List(Of String)
        Private Rows As List(Of Object())
        Private Pos As Integer
        Private Buffer As Dictionary(Of String, Object)

        Friend Sub New(ByVal oDb As Database, ByVal oSql As JetSql, ByVal sText As String, ByVal oValues As Dictionary(Of String, Object))
            Db = oDb
            Sql = oSql
            Text = sText
            Values = oValues
        End Sub

        ' Rows are read at the first look, so a recordset opened only to append reads nothing.
        Private Sub Load()
            If Rows IsNot Nothing Then Exit Sub
            Names = New List(Of String)
            Rows = New List(Of Object())
            Try
                Using r As SqliteDataReader = Db.RunCommand(Sql.Statements(0), Values, Sql).ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1
                        Names.Add(r.GetName(i))
                    Next
                    While r.Read()
                        Dim Row(r.FieldCount - 1) As Object
                        For i As Integer = 0 To r.FieldCount - 1
                            Row(i) = JetSql.FromStored(r.GetValue(i))
                        Next
                        Rows.Add(Row)
                    End While
                End Using
            Catch ex As SqliteException
                Rows = Nothing
                Throw New InvalidOperationException(ex.Message & " in: " & Text, ex)
            End Try
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Load()
                Return Pos >= Rows.Count
            End Get
        End Property

        Public ReadOnly Property FieldNames As List(Of String)
            Get
                Load()
                Return Names
            End Get
        End Property

        ''' <summary>
        ''' The full count, unlike a DAO dynaset, which counts only the records reached until
        ''' MoveLast.
        ''' </summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Load()
                Return Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("No current record.")
            Pos += 1
        End Sub

        Public Sub MoveFirst()
            Pos = 0
        End Sub

        ''' <summary>
        ''' On an empty recordset this sets position -1, where EOF reads False, unlike DAO, which
        ''' raises No current record; MoveFirst raises nothing there either.
        ''' </summary>
        Public Sub MoveLast()
            Pos = RecordCount - 1
        End Sub

        ''' <summary>
        ''' Empty: the recordset still works after Close, unlike DAO, where using a closed one
        ''' raises an error.
        ''' </summary>
        Public Sub Close()
        End Sub

        Public Sub AddNew()
            Buffer = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each sName As String In Db.Columns(Sql.Table).Keys
                Buffer(sName) = DBNull.Value
            Next
        End Sub

        ''' <summary>
        ''' A field left or set to Null is omitted from the INSERT, so the column's SQLite default,
        ''' if any, is stored where DAO would store Null.
        ''' </summary>
        Public Sub Update(Optional ByVal UpdateType As Integer = 1, Optional ByVal Force As Boolean = False)
            If Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            Dim Types As Dictionary(Of String, String) = Db.Columns(Sql.Table)
            Dim Cols As New List(Of String)
            Dim Stored As New Dictionary(Of String, Object)
            For Each kv As KeyValuePair(Of String, Object) In Buffer
                If Not kv.Value Is DBNull.Value Then
                    Stored("p" & Cols.Count) = JetSql.ToStored(kv.Value, Types(kv.Key), kv.Key)
                    Cols.Add("[" & kv.Key & "]")
                End If
            Next
            Dim sInsert As String = "INSERT INTO [" & Sql.Table & "] (" & String.Join(",", Cols) & ") VALUES (" & String.Join(",", Stored.Keys.Select(Function(k) "@" & k)) & ")"
            If Cols.Count = 0 Then sInsert = "INSERT INTO [" & Sql.Table & "] DEFAULT VALUES"
            Buffer = Nothing
            Try
                Db.RunCommand(sInsert, Stored, Nothing).ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New InvalidOperationException(ex.Message & " in: " & sInsert, ex)
            End Try
        End Sub

        ''' <summary>
        ''' An unknown name raises only when Value is used, unlike DAO, where the lookup itself
        ''' raises.
        ''' </summary>
        Public ReadOnly Property Fields(ByVal Index As Object) As Field
            Get
                Return New Field(Me, Index)
            End Get
        End Property

        ' rs("x"), rs!x: a Field to read; assigning stores a value or another Field's value.
        Default Public Property Item(ByVal Index As Object) As Object
            Get
                Return Fields(Index)
            End Get
            Set(ByVal value As Object)
                Fields(Index).Value = value
            End Set
        End Property

        Friend Function GetValue(ByVal Index As Object) As Object
            If Buffer IsNot Nothing Then Return Buffer(BufferKey(Index))
            Load()
            If Pos >= Rows.Count Then Throw New InvalidOperationException("No current record.")
            Return Rows(Pos)(Ordinal(Index))
        End Function

        Friend Sub SetValue(ByVal Index As Object, ByVal value As Object)
            If Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            If TypeOf value Is Field Then value = DirectCast(value, Field).Value
            Buffer(BufferKey(Index)) = If(value, DBNull.Value)
        End Sub

        Private Function BufferKey(ByVal Index As Object) As String
            Dim sKey As String = If(TypeOf Index Is String, CStr(Index), Buffer.Keys.ElementAt(CInt(Index)))
            If Not Buffer.ContainsKey(sKey) Then Throw New InvalidOperationException("Item not found in this collection.")
            Return sKey
        End Function

        Private Function Ordinal(ByVal Index As Object) As Integer
            If Not TypeOf Index Is String Then Return CInt(Index)
            Dim i As Integer = Names.FindIndex(Function(n) String.Equals(n, CStr(Index), StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New InvalidOperationException("Item not found in this collection.")
            Return i
        End Function
    End Class

    ' A column of the current record; it also stands for its value where the code uses rs!x as one.
    Public Class Field
        Implements IConvertible, IFormattable
        Private ReadOnly Rs As Recordset
        Private ReadOnly Index As Object

        Friend Sub New(ByVal oRs As Recordset, ByVal oIndex As Object)
            Rs = oRs
            Index = oIndex
        End Sub

        Public Property Value As Object
            Get
                Return Rs.GetValue(Index)
            End Get
            Set(ByVal v As Object)
                Rs.SetValue(Index, v)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function

        Public Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String Implements IFormattable.ToString
            Dim v As Object = Value
            If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(format, provider)
            Return Convert.ToString(v, provider)
        End Function

        Public Shared Widening Operator CType(ByVal f As Field) As String
            Return f.ToString()
        End Operator

        Private Function Conv() As IConvertible
            Return If(TryCast(Value, IConvertible), "")
        End Function

        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return Conv().GetTypeCode()
        End Function
        Public Function ToBoolean(p As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Conv().ToBoolean(p)
        End Function
        Public Function ToByte(p As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Conv().ToByte(p)
        End Function
        Public Function ToChar(p As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Conv().ToChar(p)
        End Function
        Public Function ToDateTime(p As IFormatProvider) As Date Implements IConvertible.ToDateTime
            Return Conv().ToDateTime(p)
        End Function
        Public Function ToDecimal(p As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Conv().ToDecimal(p)
        End Function
        Public Function ToDouble(p As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Conv().ToDouble(p)
        End Function
        Public Function ToInt16(p As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Conv().ToInt16(p)
        End Function
        Public Function ToInt32(p As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Conv().ToInt32(p)
        End Function
        Public Function ToInt64(p As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Conv().ToInt64(p)
        End Function
        Public Function ToSByte(p As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Conv().ToSByte(p)
        End Function
        Public Function ToSingle(p As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Conv().ToSingle(p)
        End Function
        Public Overloads Function ToString(p As IFormatProvider) As String Implements IConvertible.ToString
            Return Conv().ToString(p)
        End Function
        Public Function ToType(t As Type, p As IFormatProvider) As Object Implements IConvertible.ToType
            Return Conv().ToType(t, p)
        End Function
        Public Function ToUInt16(p As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Conv().ToUInt16(p)
        End Function
        Public Function ToUInt32(p As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Conv().ToUInt32(p)
        End Function
        Public Function ToUInt64(p As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Conv().ToUInt64(p)
        End Function
    End Class

End Namespace

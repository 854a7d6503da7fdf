' Stand-in for OleDb over the Jet 4.0 provider, which Mono doesn't have (its System.Data.OleDb throws
' NotImplementedException, even from a finalizer). The program writes OleDb.OleDbConnection etc., which
' find this namespace first; the queries run on the database the connection string's Data Source names,
' through the DAO stand-in.
Imports System.Data
Imports System.Text.RegularExpressions

Namespace OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Db As DAO.Database

        Public Sub New()
        End Sub

        Public Sub New(ByVal sConnection As String)
            ConnectionString = sConnection
        End Sub

        Public Sub Open()
            Db = New DAO.DBEngine().OpenDatabase(Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New List(Of Object)

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal cn As OleDbConnection)
            CommandText = sql
            Connection = cn
        End Sub

        Public Function ExecuteScalar() As Object
            Dim rs As DAO.Recordset = Connection.Db.OpenRecordset(CommandText)
            If rs.EOF Then Return Nothing
            Return rs.Fields(0).Value
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dt As DataTable) As Integer
            Dim rs As DAO.Recordset = SelectCommand.Connection.Db.OpenRecordset(SelectCommand.CommandText)
            For Each sName As String In rs.FieldNames
                If Not dt.Columns.Contains(sName) Then dt.Columns.Add(sName, GetType(Object))
            Next
            Dim n As Integer = 0
            While Not rs.EOF
                Dim r As DataRow = dt.NewRow()
                For Each sName As String In rs.FieldNames
                    r(sName) = rs.Fields(sName).Value
                Next
                dt.Rows.Add(r)
                n += 1
                rs.MoveNext()
            End While
            Return n
        End Function
    End Class

End Namespace

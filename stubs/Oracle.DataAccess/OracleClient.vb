' Stand-in for Oracle's client library (Oracle.DataAccess.Client): only the members that BookMe
' calls. Every statement is handed on to MariaDB in Oracle mode (sql_mode=ORACLE) through
' MySqlConnector; see README.md and ../start-db.sh.
Imports System.Text.RegularExpressions
Imports MySqlConnector

Public Class OracleConnection
    Friend ReadOnly Connection As MySqlConnection
    Friend Packages As New List(Of String)

    Public Sub New(ByVal connectionString As String)
        Connection = New MySqlConnection(connectionString)
    End Sub

    Public Sub Open()
        Connection.Open()
        Using cmd As New MySqlCommand("SET sql_mode = 'ORACLE'", Connection)
            cmd.ExecuteNonQuery()
        End Using
        ' Oracle calls a package function without arguments without parentheses: remember the
        ' packages that the database holds so that OracleCommand can add them.
        Using cmd As New MySqlCommand("SELECT name FROM mysql.proc WHERE db = DATABASE() AND type = 'PACKAGE'", Connection)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    Packages.Add(reader.GetString(0))
                End While
            End Using
        End Using
    End Sub

    Public Sub Close()
        Connection.Close()
    End Sub
End Class

Public Class OracleCommand
    Private ReadOnly sql As String
    Private ReadOnly conn As OracleConnection

    Public Sub New(ByVal cmdText As String, ByVal connection As OracleConnection)
        sql = cmdText
        conn = connection
    End Sub

    ''' <summary>
    ''' Runs the statement and reads its whole result, so that the connection is free again for the
    ''' next statement while this reader stays open.
    ''' </summary>
    Public Function ExecuteReader() As OracleDataReader
        Dim text As String = sql
        For Each package As String In conn.Packages
            text = Regex.Replace(text, "\b(" & Regex.Escape(package) & "\.\w+)\b(?!\s*\()", "$1()", RegexOptions.IgnoreCase)
        Next
        Dim rows As New List(Of Object())
        Using cmd As New MySqlCommand(text, conn.Connection)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return New OracleDataReader(rows)
    End Function
End Class

Public Class OracleDataReader
    Private ReadOnly rows As List(Of Object())
    Private index As Integer = -1

    Friend Sub New(ByVal result As List(Of Object()))
        rows = result
    End Sub

    Public Function Read() As Boolean
        index += 1
        Return index < rows.Count
    End Function

    ''' <summary>
    ''' Releases the result; the reader reads nothing after it.
    ''' </summary>
    Public Sub Close()
        rows.Clear()
    End Sub

    Default Public ReadOnly Property Item(ByVal i As Integer) As Object
        Get
            Return rows(index)(i)
        End Get
    End Property
End Class

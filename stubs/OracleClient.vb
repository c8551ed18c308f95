'************************************************************************
' Stand-in for System.Data.OracleClient (Oracle's client and server do not run here).
' It hands every call on to MySqlConnector and MariaDB, with each session in
' sql_mode=ORACLE so that the program's Oracle SQL (NVL, DECODE) runs as given.
'************************************************************************
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace System.Data.OracleClient

    Public Class OracleConnection
        Friend ReadOnly mcnn As MySqlConnection
        Friend mrdrOpen As MySqlDataReader          'Oracle allows a reader left open; MariaDB does not

        Public Sub New()
            mcnn = New MySqlConnection()
        End Sub

        Public Sub New(ByVal connectionString As String)
            mcnn = New MySqlConnection(connectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return mcnn.State
            End Get
        End Property

        Public Sub Open()
            mcnn.Open()
            Using cmd As New MySqlCommand("SET SESSION sql_mode='ORACLE'", mcnn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            mcnn.Close()
        End Sub
    End Class

    Public Class OracleCommand
        Implements IDisposable
        Private ReadOnly mcmd As New MySqlCommand()
        Public Property CommandText As String
        Public Property Connection As OracleConnection

        Public ReadOnly Property Parameters As MySqlParameterCollection
            Get
                Return mcmd.Parameters
            End Get
        End Property

        Public Function ExecuteReader() As OracleDataReader
            If Connection.mrdrOpen IsNot Nothing Then Connection.mrdrOpen.Close()
            mcmd.Connection = Connection.mcnn
            mcmd.CommandText = OracleText(CommandText)
            Connection.mrdrOpen = mcmd.ExecuteReader()
            Return New OracleDataReader(Connection.mrdrOpen)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mcmd.Dispose()
        End Sub

        ' Oracle reads a number glued to a following word (99999999ORDER) as two tokens,
        ' MariaDB does not: split them, outside quoted literals only.
        Private Shared Function OracleText(ByVal strSQL As String) As String
            Dim strPart() As String = strSQL.Split("'"c)
            For i As Integer = 0 To strPart.Length - 1 Step 2
                strPart(i) = Regex.Replace(strPart(i), "(?<![\w.])(\d+)([A-Za-z_])", "$1 $2")
            Next
            Return String.Join("'", strPart)
        End Function
    End Class

    Public Class OracleDataReader
        Implements IDisposable
        Friend ReadOnly mrdr As MySqlDataReader

        Friend Sub New(ByVal rdr As MySqlDataReader)
            mrdr = rdr
        End Sub

        Public Function Read() As Boolean
            Return mrdr.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return mrdr.GetValue(i)
            End Get
        End Property

        Public Sub Close()
            mrdr.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mrdr.Dispose()
        End Sub
    End Class

End Namespace

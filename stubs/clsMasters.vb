'************************************************************************
' Stand-ins for the maker's master classes clsTENPO, clsBUMON, clsMAKER, clsCLASS,
' clsSIIRE, clsSNAME and clsSYOHN (not to be had here). Each reads its MariaDB table
' through the OracleClient stand-in; one never given a connection uses the one last opened.
'************************************************************************
Imports System.Data.OracleClient

Namespace clsCommDB

    Public MustInherit Class mclsMaster
        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintCD As Integer
            Dim mstrNM As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Protected Function fncCommand(ByVal strSQL As String, ByVal ParamArray objValue() As Object) As OracleCommand
            Dim cmd As New OracleCommand With {.Connection = If(mcnnMate, mclsCommDB.mcnnShared), .CommandText = strSQL}
            For i As Integer = 0 To objValue.Length - 1
                cmd.Parameters.AddWithValue("@P" & i, objValue(i))
            Next
            Return cmd
        End Function

        ' 会社・コードで１件読み、指定列の値を返す（無し・エラーは Nothing）
        Protected Function fncRow_Get(ByVal strTable As String, ByVal strColumns As String, ByVal intKaisya As Integer, ByVal lngCD As Long) As Object()
            Dim strSQL As String = "SELECT " & strColumns & " FROM " & strTable & " WHERE KAISYA = @P0 AND CD = @P1"
            Try
                Using rdr As OracleDataReader = fncCommand(strSQL, intKaisya, lngCD).ExecuteReader()
                    If Not rdr.Read() Then Return Nothing
                    Dim objValue(rdr.mrdr.FieldCount - 1) As Object
                    rdr.mrdr.GetValues(objValue)
                    Return objValue
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR(strTable, strSQL, ex)
                Return Nothing
            End Try
        End Function

        ' 会社・コードの名称（無しは False）
        Protected Function fncName_Get(ByVal strTable As String, ByRef udtData As Data) As Boolean
            Dim objRow() As Object = fncRow_Get(strTable, "NM", udtData.mintKAISYA, udtData.mintCD)
            If objRow Is Nothing Then Return False
            udtData.mstrNM = CStr(objRow(0))
            Return True
        End Function

        ' 会社のCD・NMを表に追加する（コンボボックス用）
        Protected Sub subIndex_Get(ByVal strTable As String, ByVal dtbTable As DataTable)
            Using rdr As OracleDataReader = fncCommand("SELECT CD, NM FROM " & strTable & " WHERE KAISYA = @P0 ORDER BY CD", mintKAISYA).ExecuteReader()
                While rdr.Read()
                    dtbTable.Rows.Add(CInt(rdr(0)), CStr(rdr(1)))
                End While
            End Using
        End Sub
    End Class

End Namespace

Namespace clsTENPO
    Public Class mclsTENPO
        Inherits clsCommDB.mclsMaster
        Public mudtTENPO() As Data

        Public Function fnc店舗_get() As Boolean
            Return fncName_Get("TENPO", mudtTENPO(0))
        End Function

        Public Sub fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable)
            subIndex_Get("TENPO", dtbTable)
        End Sub
    End Class
End Namespace

Namespace clsBUMON
    Public Class mclsBUMON
        Inherits clsCommDB.mclsMaster
        Public Shadows Structure Data
            Dim mintKAISYA As Integer
            Dim mintCD As Integer
            Dim mstrNM As String
            Dim mintSIRTAX As Integer
            Dim mintURITAX As Integer
        End Structure
        Public mudtBUMON() As Data

        Public Function fnc部門_get() As Boolean
            Dim objRow() As Object = fncRow_Get("BUMON", "NM, SIRTAX, URITAX", mudtBUMON(0).mintKAISYA, mudtBUMON(0).mintCD)
            If objRow Is Nothing Then Return False
            mudtBUMON(0).mstrNM = CStr(objRow(0))
            mudtBUMON(0).mintSIRTAX = CInt(objRow(1))
            mudtBUMON(0).mintURITAX = CInt(objRow(2))
            Return True
        End Function

        Public Sub fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable)
            subIndex_Get("BUMON", dtbTable)
        End Sub
    End Class
End Namespace

Namespace clsMAKER
    Public Class mclsMAKER
        Inherits clsCommDB.mclsMaster
        Public mudtMAKER() As Data

        Public Function fncメーカ_get() As Boolean
            Return fncName_Get("MAKER", mudtMAKER(0))
        End Function

        Public Sub fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable)
            subIndex_Get("MAKER", dtbTable)
        End Sub
    End Class
End Namespace

Namespace clsCLASS
    Public Class mclsCLASS
        Inherits clsCommDB.mclsMaster
        Public mudtCLASS() As Data

        Public Function fncクラス_get() As Boolean
            Return fncName_Get("CLASS", mudtCLASS(0))
        End Function

        Public Sub fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable)
            subIndex_Get("CLASS", dtbTable)
        End Sub
    End Class
End Namespace

Namespace clsSIIRE
    Public Class mclsSIIRE
        Inherits clsCommDB.mclsMaster
        Public mudtSIIRE() As Data

        Public Function fnc仕入先_get() As Boolean
            Return fncName_Get("SIIRE", mudtSIIRE(0))
        End Function

        Public Sub fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable)
            subIndex_Get("SIIRE", dtbTable)
        End Sub
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME
        Inherits clsCommDB.mclsMaster
        Public Shadows Structure Data
            Dim mintKAISYA As Integer
            Dim mintMAIN As Integer
            Dim mlngSUB As Long
            Dim mdecVALUE1 As Decimal
        End Structure
        Public mudtSNAME(0) As Data

        'その他名（会社・主・副）の値１
        Public Function fncその他名_get() As Boolean
            Dim strSQL As String = "SELECT VALUE1 FROM SNAME WHERE KAISYA = @P0 AND MAIN = @P1 AND SUB = @P2"
            With mudtSNAME(0)
                Try
                    Using rdr As OracleDataReader = fncCommand(strSQL, .mintKAISYA, .mintMAIN, .mlngSUB).ExecuteReader()
                        If Not rdr.Read() Then Return False
                        .mdecVALUE1 = CDec(rdr(0))
                    End Using
                    Return True
                Catch ex As Exception
                    If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("SNAME", strSQL, ex)
                    Return False
                End Try
            End With
        End Function
    End Class
End Namespace

Namespace clsSYOHN
    Public Class mclsSYOHN
        Inherits clsCommDB.mclsMaster
        Public mDBTable As DataTable

        Public Function fncSQL_DataTable_EXEC(ByVal strSQL As String) As Boolean
            Try
                mDBTable = New DataTable
                Using rdr As OracleDataReader = fncCommand(strSQL).ExecuteReader()
                    mDBTable.Load(rdr.mrdr)
                End Using
                Return True
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("SYOHN", strSQL, ex)
                Return False
            End Try
        End Function
    End Class
End Namespace

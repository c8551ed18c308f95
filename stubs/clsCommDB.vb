'************************************************************************
' Stand-in for the maker's common library clsCommDB (not to be had here):
' settings file, DB connection, system date, messages, error log and CSV writing.
'************************************************************************
Imports System.IO
Imports System.Data.OracleClient
Imports System.Xml.Serialization

Namespace clsCommDB

    Public Class mclsCommDB
        ' The connection last opened, for master objects that were never given one.
        Friend Shared mcnnShared As OracleConnection

        Public Structure XmlSetting
            Public Xml会社 As String
            Public Xml店舗 As String
            Public Xml名称 As String
            Public Xml端末 As String
            Public Xml端末名称 As String
            Public Xml担当者 As String
            Public Xml複数起動 As String
            Public Xmlオラクル As String
            Public XmlCSV_READ_PATH As String
            Public XmlCSV_READ_PATHLast As String
            Public XmlCSV_READ_Last As String
            Public XmlCSV_WRITE_PATH As String
            Public XmlCSV_WRITE_PATHLast As String
            Public XmlCSV_WRITE_Last As String
            Public XmlEXCEL_PATH As String
            Public XmlPDF_PATH As String
            Public XmlLOG_PATH As String
            Public XmlLOG As String
            Public Xml端末Level As String
            Public Xml担当Level As String
            Public XmlメンテMode As String
            Public Xml実行チェック As String
            Public XmlSuperPassWord As String
            Public XmlPrintNo As String
            Public Xml検索 As String
            Public Xml処理店舗 As String
        End Structure

        Public mcnnMate As New OracleConnection
        Public mstrPATH As String
        Public Xml初期設定 As XmlSetting
        Public mstrLOG_Path As String
        Public mstrMs_Log As String
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String

        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_File_Name As String
        Public mintCSV_Write_Status As Integer

        Private Shared ReadOnly Shift_JIS As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")

        '設定ファイル(INI\SETTINGS.xml)の読込み
        Public Function pfc共通開始(ByVal objArg As Object) As Boolean
            Try
                Using rdr As New StreamReader(Path.Combine(mstrPATH, "INI", "SETTINGS.xml"), Shift_JIS)
                    Xml初期設定 = CType(New XmlSerializer(GetType(XmlSetting)).Deserialize(rdr), XmlSetting)
                End Using
                mstrLOG_Path = Xml初期設定.XmlLOG_PATH
                mstrMs_Log = Xml初期設定.XmlLOG
                Return True
            Catch ex As Exception
                psbログ出力ERR("pfc共通開始", mstrPATH, ex)
                Return False
            End Try
        End Function

        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate = New OracleConnection(Xml初期設定.Xmlオラクル)
                mcnnMate.Open()
                mcnnShared = mcnnMate
                Return True
            Catch ex As Exception
                psbログ出力ERR("pfcDBOpen", "", ex)
                Return False
            End Try
        End Function

        Public Sub psb共通終了()
            mcnnMate.Close()
        End Sub

        Public Sub pfcGetSysdate()
            Dim dtmNow As DateTime = DateTime.Now
            mintSYSDATE = CInt(dtmNow.ToString("yyyyMMdd"))
            mintSYSDATE_Time = CInt(dtmNow.ToString("HHmmss"))
        End Sub

        'メッセージマスタ(MSG)より取得
        Public Function FncGET_MSG(ByVal intMain As Integer, ByVal intSub As Integer) As Boolean
            mstrMsg_1 = ""
            Try
                Dim cmd As New OracleCommand With {.Connection = mcnnMate, .CommandText = "SELECT MSG1 FROM MSG WHERE MAIN = @MAIN AND SUB = @SUB"}
                cmd.Parameters.AddWithValue("@MAIN", intMain)
                cmd.Parameters.AddWithValue("@SUB", intSub)
                Using rdr As OracleDataReader = cmd.ExecuteReader()
                    If Not rdr.Read() Then Return False
                    mstrMsg_1 = CStr(rdr(0))
                End Using
                Return True
            Catch ex As Exception
                psbログ出力ERR("FncGET_MSG", intMain & "/" & intSub, ex)
                Return False
            End Try
        End Function

        'エラーログ出力（ログフォルダ\ログファイル に追記）
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal ex As Exception)
            Try
                Directory.CreateDirectory(mstrLOG_Path)
                File.AppendAllText(Path.Combine(mstrLOG_Path, mstrMs_Log), _
                    DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & strPGMID & vbTab & strSQL & vbTab & _
                    If(ex Is Nothing, "", ex.Message) & vbCrLf, Shift_JIS)
            Catch
                'ログが書けなくても処理は続ける
            End Try
        End Sub

        'CSV書出し先の確認 0:可 9:フォルダなし
        Public Sub pfcCSV_Write_Main()
            mstrCSV_Write_File_Name = Path.Combine(mstrCSV_Write_Path, mstrCSV_Write_Name)
            mintCSV_Write_Status = If(Directory.Exists(mstrCSV_Write_Path), 0, 9)
        End Sub

        'CSV一行書出し（blnAppend=False で新規）
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strData As String) As Boolean
            Try
                If Not blnAppend Then File.WriteAllText(mstrCSV_Write_File_Name, "", Shift_JIS)
                File.AppendAllText(mstrCSV_Write_File_Name, strData & vbCrLf, Shift_JIS)
                Return True
            Catch ex As Exception
                psbログ出力ERR(strPGMID, mstrCSV_Write_File_Name, ex)
                Return False
            End Try
        End Function
    End Class

End Namespace

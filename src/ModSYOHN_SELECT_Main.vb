Imports System.Data.OracleClient

'************************************************************************
' 名称    : 商品選択処理 共通モジュール
' 機能    : 画面から参照する共通変数・定数・関数
'************************************************************************
Module ModSYOHN_SELECT_Main

#Region "定数"
    Public Const F_抽出 As Integer = 0                 '画面モード 抽出
    Public Const F_選択 As Integer = 1                 '画面モード 選択
    Public Const F_単一 As Integer = 0                 '仕入先 単一
    Public Const F_複数 As Integer = 1                 '仕入先 複数
    Public Const CF_ON As String = "1"                 '対象チェック ON
    Public Const CF_OFF As String = "0"                '対象チェック OFF
    Public Const X_On As Integer = 1                   '部門の税フラグ ON

    Public Enum I_消費税区分
        非課税 = 2
    End Enum

    Public Enum I入力チェックフラグ
        I未入力は不可 = 1
    End Enum
#End Region

#Region "初期設定"
    Public gstrAPL_PATH As String
    Public gstrVER As String
    ''' <summary>
    ''' FormClosed calls psb共通終了 and closes gobjCommDB.mcnnMate only when this is True, so a
    ''' connection handed in through CommDB stays open.
    ''' </summary>
    Public gblnDBOpen As Boolean
    Public gbln強制終了 As Boolean
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer

    ''' <summary>
    ''' Every master lookup and the master search dialog use this as the company key (mintKAISYA,
    ''' mintInKaisya).
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    ''' <summary>
    ''' When this is 1, CSV export starts in gstrIniCSV_WRITE_PATHLast, and any other value starts
    ''' in gstrIniCSV_WRITE_PATH. The last-path field is updated only after a complete export.
    ''' </summary>
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer

    Public gintIniNewSerch As Integer                  'その他名 999-26
    Public gintNewMode As Integer                      'その他名 999-75
    ''' <summary>
    ''' When this is 1, subMainSQL_Set returns DKIN unchanged. Otherwise DKIN comes from DKINS where
    ''' the tax code is 1.
    ''' </summary>
    Public gintDkin_Tax As Integer                     'その他名 999-175

    '名称順表示 その他名 999-101～114
    Public gintDispSort_03 As Integer
    Public gintDispSort_07 As Integer
    Public gintDispSort_06 As Integer
    Public gintDispSort_05 As Integer
    Public gintDispSort_08 As Integer
    Public gintDispSort_09 As Integer
    Public gintDispSort_14 As Integer
    Public gintDispSort_22 As Integer
    Public gintDispSort_23 As Integer
    Public gintDispSort_1308 As Integer
    Public gintDispSort_1306 As Integer
    Public gintDispSort_1303 As Integer
    Public gintDispSort_10 As Integer
    Public gintDispSort_04 As Integer

    Public gHeaderTitle As String
#End Region

#Region "DB・マスタ"
    ''' <summary>
    ''' The CommDB property replaces this with the connection of the wrapper it is given.
    ''' </summary>
    Public gcnnMate As New OracleConnection
    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public gobjSYOHN As New clsSYOHN.mclsSYOHN
    Public gobjTENPO As New clsTENPO.mclsTENPO
    Public gobjBUMON As New clsBUMON.mclsBUMON
    Public gobjMAKER As New clsMAKER.mclsMAKER
    Public gobjCLASS As New clsCLASS.mclsCLASS
    Public gobjSIIRE As New clsSIIRE.mclsSIIRE
    Public gobjSNAME As New clsSNAME.mclsSNAME
    ''' <summary>
    ''' One instance is reused for every master search, so subHome_Key_Down resets its input
    ''' conditions before each ShowDialog.
    ''' </summary>
    Public gFrmMs_Get As New frmMASTER_GET.mfrmMASTER_GET

    'コンボボックス用マスタ
    Public gdtbTenpo As New DataTable
    ''' <summary>
    ''' Both 部門 combos bind to this table and read the committed row by SelectedIndex, so its row
    ''' order must match the list order.
    ''' </summary>
    Public gdtbBumon As New DataTable
    Public gdtbMaker As New DataTable
    Public gdtbClass As New DataTable
    Public gdtbSiire As New DataTable
#End Region

#Region "ファンクションキー色"
    Public gcolB変更 As Color = Color.LightSkyBlue
    Public gcolF印字 As Color = Color.Black
    Public gcolF削除 As Color = Color.Red
#End Region

#Region "ラジオボタン項目"
    ''' <summary>
    ''' Holds one group's flag and name, four sets of a flag and two names, and a location and size.
    ''' </summary>
    Public Structure ラジオボタン項目
        Dim mintFlag As Integer
        Dim mstrGbxNm As String
        Dim mintRbnFlag1 As Integer
        Dim mstrSumNm1 As String
        Dim mstrRbnNm1 As String
        Dim mintRbnFlag2 As Integer
        Dim mstrSumNm2 As String
        Dim mstrRbnNm2 As String
        Dim mintRbnFlag3 As Integer
        Dim mstrSumNm3 As String
        Dim mstrRbnNm3 As String
        Dim mintRbnFlag4 As Integer
        Dim mstrSumNm4 As String
        Dim mstrRbnNm4 As String
        Dim mintLocationX As Integer
        Dim mintLocationY As Integer
        Dim mintSizeWidth As Integer
        Dim mintSizeHeight As Integer
    End Structure

    ''' <summary>
    ''' The upper bound 2 gives three entries, indexes 0 to 2.
    ''' </summary>
    Public gudtラジオボタン項目Data(2) As ラジオボタン項目
#End Region

    '----------------------------------------------------------------------
    '　機能：文字列を数値に変換する（空白・数値以外は０）
    '----------------------------------------------------------------------
    Public Function fncCheck_CLng(ByVal strText As String) As Long
        ' Unlike Val, text containing a letter yields 0 rather than its leading digits, so "12A"
        ' gives 0, not 12.
        Dim lngValue As Long
        ' NumberStyles.Number accepts surrounding spaces, a sign and thousands separators under
        ' the current culture, so " 1,234 " gives 1234. Empty, Nothing or overflowing text fails
        ' and falls through to 0.
        If Long.TryParse(strText, Globalization.NumberStyles.Number, Nothing, lngValue) Then Return lngValue
        Return 0
    End Function

End Module

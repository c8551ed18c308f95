' Runs startup, display setup and key routing for the product selection form. On load, the form
' either opens its own database connection or reuses one that is already open. It then gives the
' shared connection and common object to each master object, copies the settings file into
' globals, and reads company-level option rows (main code 999) that set the search, sort, display
' and tax flags. When the form is shown, it hides the store fields if they are locked, hooks the
' condition textboxes, builds the function-key bar and may run a first search. F1–F24 presses
' become numbers passed to CntFP, whose cntFkey_Down event this form handles to run the matching
' action.
Partial Public Class mFrmSYOHN_SELECT

#Region "起動処理"

    Private Sub mfrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ProductVersion comes from this assembly, and the text built here appears in the window
        ' title in mfrm_Shown.
        gstrVER = "Ver " & Me.ProductVersion

        ' A closed connection means the form was started on its own, so it opens the database
        ' itself and sets gblnDBOpen True. If a connection is already open, the form reuses it and
        ' leaves gblnDBOpen False, so the F1 handler later closes the connection only when this
        ' form opened it.
        If gcnnMate.State = ConnectionState.Closed Then
            '   サーバー接続（現在は、すべて接続）
            gstrAPL_PATH = Application.StartupPath                                     'App.Path


            '   共通クラスのパス名を設定
            gobjCommDB.mstrPATH = gstrAPL_PATH                         'App.Path


            ' The common start must succeed before pfcDBOpen is tried; on failure the form closes
            ' and the rest of Load is skipped.
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If

            '   DB接続
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                gbln強制終了 = True
                Me.Close()
                Exit Sub
            Else
                ' The connection is copied into gcnnMate only on this path; the master objects
                ' below read it from gobjCommDB.mcnnMate in both branches.
                gcnnMate = gobjCommDB.mcnnMate                                       '   接続用
                gblnDBOpen = True                                       '   DBコネクションの処理フラグ
            End If

        Else
            gstrAPL_PATH = gobjCommDB.mstrPATH
            gblnDBOpen = False       '   DBコネクションの処理フラグ
        End If


        ' Every master lookup object and gFrmMs_Get receive the same connection, so they all query
        ' through one session.
        gobjSYOHN.mcnnMate = gobjCommDB.mcnnMate
        gobjTENPO.mcnnMate = gobjCommDB.mcnnMate
        gobjBUMON.mcnnMate = gobjCommDB.mcnnMate
        gobjMAKER.mcnnMate = gobjCommDB.mcnnMate
        gobjCLASS.mcnnMate = gobjCommDB.mcnnMate
        gobjSIIRE.mcnnMate = gobjCommDB.mcnnMate
        gobjSNAME.mcnnMate = gobjCommDB.mcnnMate
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate

        gobjSYOHN.mobjcommDB = gobjCommDB
        gobjTENPO.mobjcommDB = gobjCommDB
        gobjBUMON.mobjcommDB = gobjCommDB
        gobjMAKER.mobjcommDB = gobjCommDB
        gobjCLASS.mobjcommDB = gobjCommDB
        gobjSIIRE.mobjcommDB = gobjCommDB
        gobjSNAME.mobjcommDB = gobjCommDB

        gobjSYOHN.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjTENPO.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBUMON.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjMAKER.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjCLASS.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSIIRE.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        gobjSYOHN.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjTENPO.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBUMON.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjMAKER.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjCLASS.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSIIRE.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log


        '   システム日付、時間を取得（常に最新の情報を取得する様にするため）
        gobjCommDB.pfcGetSysdate()
        ' These values are read only after pfcGetSysdate has refreshed them, so the start date and
        ' time reflect this launch.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        '初期設定ファイルの初期設定
        With gobjCommDB.Xml初期設定
            ' Each setting goes through CInt, CLng, CStr or CBool, so a non-numeric value for a
            ' numeric setting throws here and stops Load.
            gintIni会社 = CInt(.Xml会社)
            gintIni店舗 = CInt(.Xml店舗)
            gstrIni名称 = CStr(.Xml名称)
            gintIni端末 = CInt(.Xml端末)
            gstrIni端末名称 = CStr(.Xml端末名称)
            glngIni担当者 = CLng(.Xml担当者)
            gintInt複数起動 = CInt(.Xml複数起動)                '999 : Clear  0 :複数可 1 :複数不可

            gstrIniオラクル = CStr(.Xmlオラクル)

            gstrIniCSV_READ_PATH = CStr(.XmlCSV_READ_PATH)
            gstrIniCSV_READ_PATHLast = CStr(.XmlCSV_READ_PATHLast)
            gintIniCSV_READ_Last = CInt(.XmlCSV_READ_Last)

            gstrIniCSV_WRITE_PATH = CStr(.XmlCSV_WRITE_PATH)
            gstrIniCSV_WRITE_PATHLast = CStr(.XmlCSV_WRITE_PATHLast)
            gintIniCSV_WRITE_Last = CInt(.XmlCSV_WRITE_Last)
            gstrIniEXCEL_PATH = CStr(.XmlEXCEL_PATH)
            gstrIniPDF_PATH = CStr(.XmlPDF_PATH)

            gstrIniLOG_PATH = CStr(.XmlLOG_PATH)
            gstrIniLOG = CStr(.XmlLOG)

            gintIni端末Level = CInt(.Xml端末Level)
            gintIni担当Level = CInt(.Xml担当Level)
            gintIniメンテMode = CInt(.XmlメンテMode)

            gblnIni実行chk = CBool(.Xml実行チェック)
            gintIniSuperPassWord = CInt(.XmlSuperPassWord)
            gintIniPrintNo = CInt(.XmlPrintNo)
            gintIni検索 = CInt(.Xml検索)
            gintIni処理店舗 = CInt(.Xml処理店舗)
        End With


        '   初期処理(会社/店舗保存)
        If gblnDBOpen Then                                           '2019/10追加
            ' The store and company from the settings file are taken only when this form opened
            ' the database; when a connection was already open, the existing mintInTENPO and
            ' mintInKaisya are left unchanged.
            mintInTENPO = gintIni処理店舗
            mintInKaisya = gintIni会社
        End If


        '   画面初期設定
        Call mfrm_load_sub()

        ' Defaults to 0, and stays 0 if option row 26 is missing. A value of 1, together with
        ' mbln初期表示, makes mfrm_Shown run a search straight away.
        gintIniNewSerch = 0

        ' Option rows are found by filling slot 0 of mudtSNAME with company, main code 999 and a
        ' sub code, then calling fncその他名_get; on success, VALUE1 of that slot holds the value.
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 26

            If .fncその他名_get() Then
                gintIniNewSerch = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If
        End With


        ' All fourteen sort flags start at 0 so that any missing option row leaves its sort turned
        ' off.
        gintDispSort_03 = 0                '商品台帳	11-1		仕入先順表示	0:しない	1:する
        gintDispSort_07 = 0                '商品台帳	11-5		商品分類１順表示	0:しない	1:する
        gintDispSort_06 = 0                '商品台帳	11-6		商品分類２順表示	0:しない	1:する
        gintDispSort_05 = 0                '商品台帳	11-7		商品分類３順表示	0:しない	1:する
        gintDispSort_08 = 0                '商品台帳	11-9		発注対象順表示	0:しない	1:する
        gintDispSort_09 = 0                '商品台帳	11-10		不振対策対象順表示	0:しない	1:する
        gintDispSort_14 = 0                '商品台帳	11-18		削除順表示	0:しない	1:する
        gintDispSort_22 = 0                '商品台帳	11-21		期間従量順表示	0:しない	1:する
        gintDispSort_23 = 0                '商品台帳	11-22		新規発注対象順表示	0:しない	1:する
        gintDispSort_1308 = 0              '商品台帳	11-31		新規発注対象順表示	0:しない	1:する
        gintDispSort_1306 = 0              '商品台帳	11-32		サブクラス順表示	0:しない	1:する
        gintDispSort_1303 = 0              '商品台帳	11-43		納品日(計上日)順表示	0:しない	1:する
        gintDispSort_10 = 0                '商品台帳	11-53		類別マスター順表示	0:しない	1:する
        gintDispSort_04 = 0                '商品台帳	11-54		蔵庫搬入枚数順表示	0:しない	1:する

        ' Company and main code are set once and only mlngSUB changes between lookups, so slot 0
        ' is reused for each row. For example, sub 101 sets gintDispSort_03 and sub 114 sets
        ' gintDispSort_04, and each flag is overwritten only when its row is found.
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 101

            If .fncその他名_get() Then
                gintDispSort_03 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 102

            If .fncその他名_get() Then
                gintDispSort_07 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 103

            If .fncその他名_get() Then
                gintDispSort_06 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 104

            If .fncその他名_get() Then
                gintDispSort_05 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 105

            If .fncその他名_get() Then
                gintDispSort_08 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 106

            If .fncその他名_get() Then
                gintDispSort_09 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 107

            If .fncその他名_get() Then
                gintDispSort_14 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 108

            If .fncその他名_get() Then
                gintDispSort_22 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 109

            If .fncその他名_get() Then
                gintDispSort_23 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

            .mudtSNAME(0).mlngSUB = 110

            If .fncその他名_get() Then
                gintDispSort_1308 = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If

            .mudtSNAME(0).mlngSUB = 111

            If .fncその他名_get() Then
                gintDispSort_1306 = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If

            .mudtSNAME(0).mlngSUB = 112

            If .fncその他名_get() Then
                gintDispSort_1303 = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If

            .mudtSNAME(0).mlngSUB = 113

            If .fncその他名_get() Then
                gintDispSort_10 = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If

            .mudtSNAME(0).mlngSUB = 114

            If .fncその他名_get() Then
                gintDispSort_04 = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If

        End With

        With gFrmMs_Get
            Dim strVer As String

            strVer = Replace(Diagnostics.FileVersionInfo.GetVersionInfo(.GetType().Assembly.Location).ProductVersion, ".", "")

            ' The sort flags are passed to gFrmMs_Get only when that version number is at least
            ' 2000; otherwise its own values are kept.
            If CInt(strVer) >= 2000 Then                '2000以降 20000
                .intDispSort_03 = gintDispSort_03 '0:しない	1:する 
                .intDispSort_07 = gintDispSort_07 '0:しない	1:する	
                .intDispSort_06 = gintDispSort_06 '0:しない	1:する	
                .intDispSort_05 = gintDispSort_05 '0:しない	1:する
                .intDispSort_08 = gintDispSort_08   '0:しない	1:する
                .intDispSort_09 = gintDispSort_09   '0:しない	1:する
                .intDispSort_14 = gintDispSort_14   '0:しない	1:する
                .intDispSort_22 = gintDispSort_22   '0:しない	1:する
                .intDispSort_23 = gintDispSort_23   '0:しない	1:する
                .intDispSort_1308 = gintDispSort_1308  '0:しない	1:する
                .intDispSort_1306 = gintDispSort_1306   '0:しない	1:する
                .intDispSort_1303 = gintDispSort_1303   '0:しない	1:する
                .intDispSort_10 = gintDispSort_10    '0:しない	1:する
                .intDispSort_04 = gintDispSort_04    '0:しない	1:する

            End If
        End With

        ' Option row 75 sets this value; 1 makes mfrm_Shown start with the non-target radio
        ' button, partial matching and focus on the product name.
        gintNewMode = 0                '0 区分０以外:表示する 区分０:表示しない 1 区分０:表示する 1:区分０表示しない

        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 75

            If .fncその他名_get() Then
                gintNewMode = gobjSNAME.mudtSNAME(0).mdecVALUE1
            End If
        End With


        ' Defaults to 0 and takes option row 175 when it exists.
        gintDkin_Tax = 0                '消費税　０　しない　１する　	消費税 91-175

        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 175

            If .fncその他名_get() Then
                gintDkin_Tax = gobjSNAME.mudtSNAME(0).mdecVALUE1

            End If
        End With

    End Sub

    Private Sub mfrm_load_sub()
        With Me
            ' KeyPreview lets mfrm_KeyDown see function keys before the focused control does;
            ' without it, F-keys pressed inside a textbox would not reach CntFP.
            .KeyPreview = True
            .StartPosition = FormStartPosition.CenterParent
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = FormBorderStyle.Fixed3D
        End With

        '   グリッドの設定
        With dgvBody
            .AllowUserToResizeRows = False      '行リサイズを不可
            ' The header width is set even though the headers are hidden on the next line, so it
            ' only matters if they are turned back on.
            .RowHeadersWidth = 30   '左端の幅
            .RowHeadersVisible = False  '先頭に表示している▲を取り除く
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect  '行選択
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan    '偶数行のみ色を変える
        End With

        '画面定義体のデータを取得
        Call subXml_画面定義_Read()

    End Sub

    Private Sub mfrm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.Text = "商品選択処理(" & gstrVER & ")"

        ' A lock value of 1 hides all store controls and sets the store code to "0", so the search
        ' runs with that fixed value instead of user input.
        If mintSyohnTenpoLock = 1 Then
            lbl店舗.Visible = False
            lbl店舗名.Visible = False
            txt店舗.Visible = False
            cbo店舗.Visible = False
            txt店舗.Text = "0"
        End If

        ' Slots 1 to 12 are all given handlers by the loop below, so each slot in that range must
        ' hold a textbox first; an empty slot makes AddHandler throw.
        cntTextBox(1) = txt店舗               '店舗
        cntTextBox(2) = txt部門F               '部門F
        cntTextBox(3) = txt部門T               '部門T
        cntTextBox(4) = txtメーカーF               'メーカーF
        cntTextBox(5) = txtメーカーT               'メーカーT
        cntTextBox(6) = txtクラスF               'クラスF
        cntTextBox(7) = txtクラスT               'クラスT

        cntTextBox(8) = txt登録日付F
        cntTextBox(9) = txt登録日付T

        cntTextBox(10) = txt棚番号F
        cntTextBox(11) = txt棚番号T

        cntTextBox(12) = txt商品名

        Dim i As Integer
        ' Every condition box shares one Leave handler and one GotFocus handler, and those
        ' handlers rely on this array to identify the sender.
        For i = 1 To 12
            '   全てのテキストボックスのLeaveイベント
            AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
            '   全てのテキストボックスのGotFocusイベント
            AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
        Next i


        '   ファンクションの設定
        CntFP.mcntFP_Init()

        ' ファンクションの設定
        CntFP.mcntFPintF_FUNC(0) = True

        '戻る
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
        CntFP.mcntFPstrB_NAME(F終了) = "戻る"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F" & F中止
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        '全対象
        If mblnMultiSelect = True Then
            CntFP.mcntFPintF_FUNC(F全対象) = True
            CntFP.mcntFPstrL_NAME(F全対象) = "F" & F全対象
            CntFP.mcntFPstrB_NAME(F全対象) = "全対象"
            CntFP.mcntFPcolBColor(F全対象) = gcolB変更
            CntFP.mcntFPcolFColor(F全対象) = gcolF印字

            '全対外
            CntFP.mcntFPintF_FUNC(F全対外) = True
            CntFP.mcntFPstrL_NAME(F全対外) = "F" & F全対外
            CntFP.mcntFPstrB_NAME(F全対外) = "全対外"
            CntFP.mcntFPcolBColor(F全対外) = gcolB変更
            CntFP.mcntFPcolFColor(F全対外) = gcolF削除
        End If

        '検索処理
        CntFP.mcntFPintF_FUNC(F検索) = True
        CntFP.mcntFPstrL_NAME(F検索) = "F" & F検索
        CntFP.mcntFPstrB_NAME(F検索) = "検索"
        CntFP.mcntFPcolBColor(F検索) = Color.LightGray
        CntFP.mcntFPcolFColor(F検索) = Color.Black

        ' 商品選択
        CntFP.mcntFPintF_FUNC(F選択) = False
        CntFP.mcntFPstrL_NAME(F選択) = "F" & F選択
        CntFP.mcntFPstrB_NAME(F選択) = "選択"
        CntFP.mcntFPcolBColor(F選択) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F選択) = Color.DarkGreen

        ' Fkey keeps a copy of the enabled flags for keys 1–24 as they are before
        ' subChangeState(0) runs; subFkey_Function writes this copy back later.
        For i = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next i

        Call subChangeState(0)                    '   モード設定 0開始時 1終了時


        '   ファンクション設定
        Call CntFP.cntsubFP_Disp(1)

        dgvBody.Visible = True

        ' The grid allows multiple selected rows only when the form was opened in multi-select
        ' mode, matching the function keys set up above.
        dgvBody.MultiSelect = mblnMultiSelect             '複数選択

        '   コンボボックスにデータを設定
        Call subコンボボックスデータ設定()

        rbn対象.Checked = True          '選択処理対象

        '初期表示フォーカス
        If mTxtBox IsNot Nothing Then mTxtBox.Focus()

        ' Mode 1 overrides the radio button set just above and moves focus from mTxtBox to the
        ' product name box.
        If gintNewMode = 1 Then
            rbn対象外.Checked = True          '選択処理対象外
            rbn部分一致.Checked = True

            txt商品名.Focus()
        End If

        ' The main SQL is prepared before the optional automatic search below, so the search has
        ' its query ready.
        Call subMainSQL_Set()

        ' The automatic search needs both the company option (row 26 equal to 1) and the form's
        ' own mbln初期表示 flag.
        If gintIniNewSerch = 1 AndAlso mbln初期表示 = True Then
            Call subSearch_Syori()
        End If

    End Sub

    ''' <summary>
    ''' Restores the function-key enabled flags from the Fkey copy saved in mfrm_Shown and redraws
    ''' the key bar.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim i As Integer
        For i = 1 To 24
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next i
        Call CntFP.cntsubFP_Disp(1)
    End Sub

#End Region

#Region "キーダウン"

    Private Sub mfrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            ' Subtracting 111 turns the key code into a function number, because Keys.F1 is 112:
            ' F1 gives 1 and F24 (135) gives 24. Keys outside F1–F24 are ignored.
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - 111)                          '   Function→数字

        End If
    End Sub


#End Region

#Region "cntsubFP_KeyDown"

    ''' <summary>
    ''' e is the function number raised by CntFP, and each case runs one action for the key pressed
    ''' or the button clicked.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case F終了                             'F1

                ' The connection is closed only if this form opened it; a connection that was
                ' already open on load is left open.
                If gblnDBOpen Then
                    gobjCommDB.mcnnMate.Close()
                End If

                '　キャンセル（画面クローズ)
                mblnOutFlag = False

                Me.Close()

            Case F中止

                Call subProc_Cancel()                'キャンセル

            Case F全選択

                Call subProc_全選択()        '全選択処理

            Case F全解除

                Call subProc_全解除()         '全解除処理

            Case F全対外                '全対外

                Call subProc_全対外()         '全対外処理

            Case F全対象         '全対象

                Call subProc_全対象()

            Case F検索         '検索

                Call subSearch_Syori()         '検索処理

            Case F選択            '選択

                ' The selected data is stored before the flag is set to True and the form closes,
                ' so a caller that sees True finds the result already in place.
                Call subOutData_Set()        '引渡し

                mblnOutFlag = True

                Me.Close()

        End Select
    End Sub

#End Region

#Region "ホームキーの処理"

    Private Sub txtTenpo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt店舗.KeyDown
        If e.KeyCode = Keys.Home Then
            ' Only the lookup is called here; nothing is copied into the store box by this
            ' handler.
            Call subHome_Key_Down(3)              '店舗
        End If
    End Sub

    Private Sub txtBumon_From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt部門F.KeyDown
        If e.KeyCode = Keys.Home Then
            '   部門マスターより取得
            Call subHome_Key_Down(5)           '部門F

            txt部門F.Text = mstrBumon
            lbl部門名F.Text = mstrBumonNm
        ElseIf e.KeyCode = Keys.End Then
            ' The End key calls a separate routine, with code 21 for the From box and 22 for the
            ' To box.
            Call SubEnd_Key_Down(21)
        End If
    End Sub

    Private Sub txtBumon_To_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt部門T.KeyDown
        If e.KeyCode = Keys.Home Then
            Call subHome_Key_Down(5)           '部門T

            txt部門T.Text = mstrBumon
            lbl部門名T.Text = mstrBumonNm
        ElseIf e.KeyCode = Keys.End Then    '最終
            Call SubEnd_Key_Down(22)
        End If
    End Sub

    Private Sub txtMaker_From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtメーカーF.KeyDown
        If e.KeyCode = Keys.Home Then
            ' Both maker boxes use lookup code 9 and read the shared mstrMaker/mstrMakerNm fields
            ' straight after the call.
            Call subHome_Key_Down(9)           'メーカーF

            txtメーカーF.Text = mstrMaker
            lblメーカー名F.Text = mstrMakerNm
        End If
    End Sub

    Private Sub txtMaker_To_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtメーカーT.KeyDown
        If e.KeyCode = Keys.Home Then
            Call subHome_Key_Down(9)           'メーカーT

            txtメーカーT.Text = mstrMaker
            lblメーカー名T.Text = mstrMakerNm
        End If
    End Sub

    Private Sub txtClass_From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtクラスF.KeyDown
        If e.KeyCode = Keys.Home Then
            ' Both class boxes use lookup code 23 and read the shared mstrClass/mstrClassNm fields
            ' straight after the call.
            Call subHome_Key_Down(23)           'クラス

            txtクラスF.Text = mstrClass
            lblクラス名F.Text = mstrClassNm
        End If
    End Sub

    Private Sub txtClass_To_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtクラスT.KeyDown
        If e.KeyCode = Keys.Home Then
            Call subHome_Key_Down(23)           'クラス

            txtクラスT.Text = mstrClass
            lblクラス名T.Text = mstrClassNm
        End If
    End Sub


#End Region

End Class

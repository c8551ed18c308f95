' Handles the code inputs on the product selection form. A modal master-search dialog can fill the
' store, department, maker, class or supplier values. LostFocus handlers on the From/To text boxes
' look each typed code up in its master and show the name beside it. Every lookup follows one
' pattern: resize the global master object's array to a single element, set company and code, call
' its get function, then read the name back from that element. Several From boxes copy their value
' into the matching To box while To still holds its initial value. A separate routine builds the
' SELECT and FROM part of the product query and picks the price columns by tax settings.
Option Strict Off
Option Explicit On

Partial Public Class mFrmSYOHN_SELECT

#Region "項目Structureを定義"
    ' *********************************************************************************
    '	機　　能：項目Structureを定義
    '	引　　数：なし
    '	戻 り 値：なし
    '
    '	備　　考：なし
    ' *********************************************************************************
    ' 項目
#End Region

#Region "変数宣言"
    ' 変数宣言

    ' *********************************************************************************
    '   項目 FROM/TO 入力チェック（マスタ検索）
    ' *********************************************************************************
    '入力された会社CD

    '税抜入力モードを表すフラグ（True：税抜　False：税込）

    '入力された仕入CD

    '入力された仕入名称


    '選択された終了キーを表すフラグ（ T = F9、　F= F8）

    '商品データSQLコマンドマトリックス用変数
#End Region

#Region "コントロール"
#End Region


#Region "サブルーチン"



    ' *********************************************************************************
    '	機能：マスタ検索からのコントロールを作成する
    '	引数：なし
    '
    '	戻値：なし
    '
    '	機能説明：
    '
    '	備考：
    ' *********************************************************************************

    Private Sub subHome_Key_Down(ByVal intMaster As Integer)

        ' These six values are cleared before the dialog opens. A cancelled search (mblnOutFlag
        ' not True) therefore leaves them all empty instead of holding an earlier pick, and only
        ' the pair for the picked master is refilled afterwards.
        mstrBumon = vbNullString
        mstrMaker = vbNullString
        mstrClass = vbNullString
        mstrBumonNm = vbNullString
        mstrMakerNm = vbNullString
        mstrClassNm = vbNullString
        '-- フォームを開く前に --
        With gFrmMs_Get
            ' Both search conditions on the shared dialog object are reset on every call.
            ' gFrmMs_Get is global and would otherwise keep settings left by an earlier search for
            ' another master.
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = vbNullString
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = vbNullString
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInMaster = intMaster
            ' The dialog searches within the company held in gintIni会社, the same company every
            ' lookup on this form uses.
            .mintInKaisya = gintIni会社

            'Ｆ５時の設定
            '-- マスタごとの設定 --
            Select Case .mintInMaster
                ' Only master 5 gets a search condition here: condition 1 is turned on with a code
                ' range of 0 to 9999. Every other master opens with both conditions off.
                Case 5   '部門

                    .mblnInCond1_Flag = True        'F5有り
                    .mstrInCond1_Name = vbNullString    'F5名称
                    .mlngInCond1_From = 0       'F5条件開始CD(0)
                    .mlngInCond1_To = 9999       'F5条件終了CD(9999)

            End Select


            '-- フレームを表示するか！？ --
            If .mblnInCond1_Flag = True Then 'F5を表示？
                ' The dialog is made taller only when condition 1 is shown, to leave room for the
                ' condition frame.
                .Height = 500    'フォーム高さ
                '-- 条件２がある場合の高さ調整 --
                If .mblnInCond2_Flag = True Then
                    .Height = 525  'フォーム高さ
                End If
            End If

            ' ShowDialog blocks until the dialog closes, so the result fields read below are
            ' already set when this code continues.
            .ShowDialog()       'マスタフォームをロード

            '-- フォームに返された値を設定 --
            If .mblnOutFlag = True Then
                ' Each master returns its code as a number. The format pattern turns it into text
                ' without leading zeros, e.g. 42 becomes "42" and 0 becomes "0".
                Select Case .mintInMaster
                    Case 3     '店舗
                        ' A store result goes straight into the visible text box and its label;
                        ' the other masters store into module fields instead.
                        txt店舗.Text = Format(.mlngOutCD, "####0")
                        lbl店舗名.Text = gFrmMs_Get.mstrOutNM
                        ' After each pick, focus moves forward in tab order, counting only tab
                        ' stops, including nested controls and wrapping at the end, so entry
                        ' continues at the next field.
                        Call SelectNextControl(ActiveControl, True, True, True, True)
                    Case 5  '部門マスタの場合（SYOHN）

                        ' Department, maker and class picks set only module fields here; no text
                        ' box is written for them.
                        mstrBumon = Format(.mlngOutCD, "###0") 'Moveで代入
                        mstrBumonNm = gFrmMs_Get.mstrOutNM
                        Call SelectNextControl(ActiveControl, True, True, True, True)

                    Case 9   'メーカー

                        mstrMaker = Format(.mlngOutCD, "########0")  'Moveで代入
                        mstrMakerNm = gFrmMs_Get.mstrOutNM
                        Call SelectNextControl(ActiveControl, True, True, True, True)

                    Case 23   'クラス

                        mstrClass = Format(.mlngOutCD, "###0")  'Moveで代入
                        mstrClassNm = gFrmMs_Get.mstrOutNM
                        Call SelectNextControl(ActiveControl, True, True, True, True)

                    Case 8    '仕入先

                        ' The supplier code is kept as a number, unlike the other masters, whose
                        ' codes are stored as formatted strings.
                        mintSiire_CD = .mlngOutCD           'Moveで代入
                        mstrSiire_NM = gFrmMs_Get.mstrOutNM
                        Call SelectNextControl(ActiveControl, True, True, True, True)

                End Select
            End If
        End With

    End Sub


    '--------------------------------------------------------------------
    ' 機能      : 店舗のLostFocusイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtTenpo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean

        ' An empty box sends focus back to itself and skips the lookup, so the label keeps its
        ' earlier text until a code is typed.
        If txt店舗.Text = vbNullString Then
            txt店舗.Focus()
            Exit Sub
        End If

        ' Val reads leading digits and stops at the first character it cannot use, e.g. "12a"
        ' gives 12 and "abc" gives 0; that number is then looked up as the code.
        intCD = Val(txt店舗.Text)

        ' The store object's array is cut down to one element, so the get call works on exactly
        ' the code set below.
        ReDim gobjTENPO.mudtTENPO(0)

        With gobjTENPO.mudtTENPO(0)
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            ' fnc店舗_get reports whether the code exists; on success the name is read back from
            ' element 0's mstrNM.
            blnExist = gobjTENPO.fnc店舗_get()
            If blnExist = True Then
                lbl店舗名.Text = .mstrNM
            Else
                ' An unknown code is echoed into the label with a message, e.g. 123 shows as "123
                ' は未登録です。". The department, maker and class boxes instead blank their label.
                lbl店舗名.Text = Format(intCD, "####0") & " は未登録です。"
            End If
        End With

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : 部門-Fromのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtBumon_From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門F.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        ' The empty check runs before the copy rule further down, so an empty From box returns
        ' focus to itself and never copies into To.
        If txt部門F.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txt部門F.Focus()
            Exit Sub
        End If

        ' Only the first four characters are read, e.g. "12345" is looked up as 1234; the maker
        ' boxes read nine.
        intCD = Val(Mid(txt部門F.Text, 1, 4))

        '部門マスタの構造体初期化
        ReDim gobjBUMON.mudtBUMON(0)

        With gobjBUMON.mudtBUMON(0)
            '条件設定
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            ' The get call takes company and code from element 0. On success the name comes back
            ' in that same element's mstrNM.
            blnExist = gobjBUMON.fnc部門_get()
            If blnExist = True Then
                lbl部門名F.Text = .mstrNM
            Else
                ' A failed lookup clears the label, so no old name is left beside a code that is
                ' not in the master.
                lbl部門名F.Text = vbNullString
            End If
        End With

        '-- 部門-Toにもコピーする見出しの場合（初期表示のみ） --
        If txt部門T.Visible AndAlso (0 < fncCheck_CLng(txt部門F.Text)) AndAlso (gudt項目Data(C_部門).mintCopyFlag = 1) AndAlso (gudt項目Data(C_部門).mlngInitTo = fncCheck_CLng(txt部門T.Text)) Then

            ' The copy happens only when all of these hold: To is visible, From has a
            ' fncCheck_CLng value above zero, the 部門 item has mintCopyFlag 1, and To still equals
            ' its mlngInitTo. Once the user changes To, it is no longer overwritten.
            txt部門T.Text = txt部門F.Text

        End If

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : 部門-Toのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtBumon_To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門T.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        If txt部門T.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txt部門T.Focus()
            Exit Sub
        End If

        ' The To box does the same lookup as From but copies nothing back, so a change here never
        ' touches the From box.
        intCD = Val(Mid(txt部門T.Text, 1, 4))

        '部門マスタの構造体初期化
        ReDim gobjBUMON.mudtBUMON(0)

        With gobjBUMON.mudtBUMON(0)
            '条件設定
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            blnExist = gobjBUMON.fnc部門_get()
            If blnExist = True Then
                lbl部門名T.Text = .mstrNM
            Else
                lbl部門名T.Text = vbNullString
            End If
        End With

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : メーカー-Fromのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtMaker_From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーF.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        If txtメーカーF.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txtメーカーF.Focus()
            Exit Sub
        End If

        ' Maker codes are read from up to nine characters, e.g. "123456789" stays whole. This
        ' matches the nine-digit pattern used when the search dialog returns a maker.
        intCD = Val(Mid(txtメーカーF.Text, 1, 9))

        'メーカーマスタの構造体初期化
        ReDim gobjMAKER.mudtMAKER(0)

        With gobjMAKER.mudtMAKER(0)
            '条件設定
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            blnExist = gobjMAKER.fncメーカ_get()
            If blnExist = True Then
                lblメーカー名F.Text = .mstrNM
            Else
                lblメーカー名F.Text = vbNullString
            End If
        End With

        '-- メーカー-Toにもコピーする見出しの場合（初期表示のみ） --
        If txtメーカーT.Visible AndAlso (0 < fncCheck_CLng(txtメーカーF.Text)) AndAlso (gudt項目Data(C_メーカー).mintCopyFlag = 1) AndAlso (gudt項目Data(C_メーカー).mlngInitTo = fncCheck_CLng(txtメーカーT.Text)) Then

            ' This follows the same copy rule as 部門.
            txtメーカーT.Text = txtメーカーF.Text

        End If

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : メーカー-Toのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtMaker_To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーT.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        If txtメーカーT.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txtメーカーT.Focus()
            Exit Sub
        End If

        ' The same nine-character read as the maker From box; a failed lookup blanks only the To
        ' label.
        intCD = Val(Mid(txtメーカーT.Text, 1, 9))

        'メーカーマスタの構造体初期化
        ReDim gobjMAKER.mudtMAKER(0)

        With gobjMAKER.mudtMAKER(0)
            '条件設定
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            blnExist = gobjMAKER.fncメーカ_get()
            If blnExist = True Then
                lblメーカー名T.Text = .mstrNM
            Else
                lblメーカー名T.Text = vbNullString
            End If
        End With

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : クラス-Fromのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtClass_From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスF.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        If txtクラスF.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txtクラスF.Focus()
            Exit Sub
        End If

        ' Class codes use the four-character read, as department does, with the class array and
        ' its own get call.
        intCD = Val(Mid(txtクラスF.Text, 1, 4))

        ReDim gobjCLASS.mudtCLASS(0)

        With gobjCLASS.mudtCLASS(0)
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            blnExist = gobjCLASS.fncクラス_get()
            If blnExist = True Then
                lblクラス名F.Text = .mstrNM
            Else
                lblクラス名F.Text = vbNullString
            End If
        End With

        '-- クラス-Toにもコピーする見出しの場合（初期表示のみ） --
        If txtクラスT.Visible AndAlso (0 < fncCheck_CLng(txtクラスF.Text)) AndAlso (gudt項目Data(C_クラス).mintCopyFlag = 1) AndAlso (gudt項目Data(C_クラス).mlngInitTo = fncCheck_CLng(txtクラスT.Text)) Then

            ' This follows the same copy rule as 部門.
            txtクラスT.Text = txtクラスF.Text

        End If

    End Sub

    '--------------------------------------------------------------------
    ' 機能      : クラス-Toのロストフォーカスイベント
    '
    ' 返り値    : 
    '
    ' 機能説明  : 
    '
    '
    ' 備考      : 
    '--------------------------------------------------------------------
    Private Sub txtClass_To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスT.LostFocus
        Dim intCD As Integer
        Dim blnExist As Boolean


        If txtクラスT.Text = vbNullString Then
            '-- 入力がない場合はもう一度 --
            txtクラスT.Focus()
            Exit Sub
        End If

        intCD = Val(Mid(txtクラスT.Text, 1, 4))

        ReDim gobjCLASS.mudtCLASS(0)

        With gobjCLASS.mudtCLASS(0)
            .mintKAISYA = gintIni会社
            .mintCD = intCD

            blnExist = gobjCLASS.fncクラス_get()
            If blnExist = True Then
                lblクラス名T.Text = .mstrNM
            Else
                lblクラス名T.Text = vbNullString
            End If
        End With

    End Sub

    '*******************************************************************************
    '* 機能          : 登録日付-Fromのロストフォーカスイベント
    '*
    '* 返り値        :
    '*
    '* 機能説明      :
    '*
    '*
    '* 備考          :
    '*******************************************************************************
    Private Sub txt登録日付F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付F.LostFocus
        '-- 登録日付-Toにもコピーする見出しの場合（初期表示のみ） --
        If txt登録日付T.Visible AndAlso (0 < fncCheck_CLng(txt登録日付F.Text)) AndAlso (gudt項目Data(C_登録日付).mintCopyFlag = 1) AndAlso (gudt項目Data(C_登録日付).mlngInitTo = fncCheck_CLng(txt登録日付T.Text)) Then

            ' This follows the same copy rule as 部門.
            txt登録日付T.Text = txt登録日付F.Text

        End If

    End Sub

    '*******************************************************************************
    '* 機能          : 棚番号-Fromのロストフォーカスイベント
    '*
    '* 返り値        :
    '*
    '* 機能説明      :
    '*
    '*
    '* 備考          :
    '*******************************************************************************
    Private Sub txt棚番号F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt棚番号F.LostFocus
        '-- 棚番号-Toにもコピーする見出しの場合（初期表示のみ） --
        If txt棚番号T.Visible AndAlso (0 < fncCheck_CLng(txt棚番号F.Text)) AndAlso (gudt項目Data(C_棚番号).mintCopyFlag = 1) AndAlso (gudt項目Data(C_棚番号).mlngInitTo = fncCheck_CLng(txt棚番号T.Text)) Then

            ' This follows the same copy rule as 部門.
            txt棚番号T.Text = txt棚番号F.Text

        End If

    End Sub

    '*******************************************************************************
    '* 機能          : 価格-Fromのロストフォーカスイベント
    '*
    '* 返り値        : 
    '*
    '* 機能説明      : 
    '*
    '*
    '* 備考          : 
    '*******************************************************************************
    Private Sub txt価格F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt価格F.LostFocus

        '-- 価格-Toにもコピーする見出しの場合（初期表示のみ） --
        If txt価格T.Visible AndAlso (0 < fncCheck_CLng(txt価格F.Text)) AndAlso (gudt項目Data(C_価格).mintCopyFlag = 1) AndAlso (gudt項目Data(C_価格).mlngInitTo = fncCheck_CLng(txt価格T.Text)) Then

            ' This follows the same copy rule as 部門.
            txt価格T.Text = txt価格F.Text

        End If

    End Sub


    '*******************************************************************************
    '* 機能          : 商品データSQL(SELECT)の設定
    '*
    '* 返り値        : 
    '*
    '* 機能説明      : 
    '*
    '*
    '* 備考          : 
    '*******************************************************************************
    Private Sub subMainSQL_Set()

        '商品データを読み込むSELECT文の設定
        mstrSQL = vbNullString
        ' All three SQL strings are reset so a repeated call never appends to an earlier query.
        ' Only mstrSQL_Main is rebuilt here; mstrSQL and mstrSQL_Where are left empty.
        mstrSQL_Main = vbNullString
        mstrSQL_Where = vbNullString

        '添付ファイル用(1)
        mstrSQL_Main = mstrSQL_Main & " SELECT "
        ' Every column is wrapped in NVL, so null values come back as 0, or as a single space for
        ' the name, and readers of the result need no null checks.
        mstrSQL_Main = mstrSQL_Main & "   NVL(A.CD      ,0  ) AS CD      "
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.NM      ,' ') AS SYOHNNM "
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.BUMON   ,0  ) AS BUMON   "
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.MAKER   ,0  ) AS MAKER   "
        ' The class column is returned under the alias CLASSE, so code that reads the result must
        ' use that name.
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.CLASS   ,0  ) AS CLASSE  "
        '2014/02/27 '消費税総額表示対応 USE START
        If gintDkin_Tax = 1 Then
            ' mblnTaxMode picks which tax-kind column drives the price choice: True uses SIRTAX,
            ' False uses URITAX. In both cases it is returned under the alias URITAX, so readers
            ' see a single column name.
            If mblnTaxMode = True Then
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.DKIN ,0 ) AS DKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.TEIKA,  0) AS TEIKA "
                ' The nested DECODE gives UKINS when the tax kind is 1 and UKIN for 0 or any other
                ' value. For example, tax kind 1 with UKIN 1000 and UKINS 1080 returns 1080 as
                ' UKIN.
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.SIRTAX,0,A.UKIN,DECODE(A.SIRTAX,1,A.UKINS,A.UKIN)), 0) AS UKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.SIRTAX  ,0  ) AS URITAX  "
            Else
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.DKIN ,0 ) AS DKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.TEIKA,  0) AS TEIKA "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.URITAX,0,A.UKIN,DECODE(A.URITAX,1,A.UKINS,A.UKIN)), 0) AS UKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.URITAX  ,0  ) AS URITAX  "
            End If
        Else
            If mblnTaxMode = True Then
                ' DKIN follows the same rule as UKIN here: DKINS when the tax kind is 1, plain
                ' DKIN otherwise.
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.SIRTAX,0,A.DKIN,DECODE(A.SIRTAX,1,A.DKINS,A.DKIN)), 0) AS DKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.TEIKA,  0) AS TEIKA "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.SIRTAX,0,A.UKIN,DECODE(A.SIRTAX,1,A.UKINS,A.UKIN)), 0) AS UKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.SIRTAX  ,0  ) AS URITAX  "
            Else
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.URITAX,0,A.DKIN,DECODE(A.URITAX,1,A.DKINS,A.DKIN)), 0) AS DKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.TEIKA,  0) AS TEIKA "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(DECODE(A.URITAX,0,A.UKIN,DECODE(A.URITAX,1,A.UKINS,A.UKIN)), 0) AS UKIN "
                mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.URITAX  ,0  ) AS URITAX  "
            End If
        End If
        '2014/02/27 '消費税総額表示対応 USE END

        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.DKINS,  0) AS DKINS "
        ' DKINS and UKINS are returned as stored. DKINZ and UKINZ carry the raw DKIN and UKIN
        ' whatever the tax settings, so the unconverted prices stay available beside the DKIN and
        ' UKIN columns, which may have been swapped.
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.UKINS,  0) AS UKINS "
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.DKIN,   0) AS DKINZ "
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.UKIN,   0) AS UKINZ "
        ' MIX is the last column selected. The text ends at FROM SYOHN A with no WHERE clause, and
        ' each piece ends with a space.
        mstrSQL_Main = mstrSQL_Main & "  ,NVL(A.MIX     ,0  ) AS MIX     "

        '添付ファイル用(1）始
        mstrSQL_Main = mstrSQL_Main & "  FROM SYOHN A "

    End Sub

#End Region

End Class

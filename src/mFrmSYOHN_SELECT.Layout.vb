' Lays out the header area of a search screen from configuration records, then sizes the header
' panel and the grid below it. The first loop walks the item records in gudt項目Data. Each record
' whose mintFlag is 1 places its label, text boxes and combo boxes at the record's X and Y, and
' sets their tab order, label text, initial values and length limits. The loop also stores one box
' in mTxtBox for first focus and widens the shared intStartLine and intEndLine range to cover each
' placed row. A second loop does the same for the search-method radio group from gudtラジオボタン項目Data,
' and only then are pnlHead and dgvBody sized. Both configuration arrays must be filled before
' this runs, because every position, flag and initial value is read from them.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient
Imports clsBUMON
Imports clsCLASS
Imports clsCommDB
Imports clsMAKER
Imports clsSIIRE
Imports clsSNAME
Imports clsSYOHN
Imports clsTENPO
Imports frmMASTER_GET.FrmMASTER

Imports WelvolorTextBox
Imports WelvolorTextBox.WelvolorFunctionTextBoxAction

Imports ModSYOHN_SELECT_Main

Partial Public Class mFrmSYOHN_SELECT

    '************************************************************************
    ' 名称    : 画面表示処理
    ' 機能    : 画面の項目をセットする
    '************************************************************************
    Private Sub sub画面項目セット処理()
        'セットアップ情報を取得するのは1度で良い
        gHeaderTitle = RTrim(gudt項目Data(C_タイトル).mstrMemo1)            'ヘッダータイトルの取得

        ' intStartLine only ever moves down, to the smallest Top among the rows that are laid out
        ' and the radio group. If nothing is shown it keeps its starting value of 780.
        intStartLine = 780                          'テキストボックス位置(初期値)の取得
        ' intEndLine only ever moves up, to the largest bottom edge (Top + Height) seen. The start
        ' and end values are not local, so they hold the result of the last run of this method.
        intEndLine = 0                              'テキストボックス位置(初期値)の取得
        Dim j As Integer

        ' The bound is mintMax_項目 / 2, and with Option Strict Off "/" divides as a Double. The
        ' result becomes the Integer bound by rounding half to even, so a count of 23 gives 11.5,
        ' which rounds to 12, and a count of 21 gives 10.5, which rounds to 10. Only values 1 to
        ' 11 of j match a Case below, so any higher j lays out nothing.
        For j = 1 To mintMax_項目 / 2
            ' j is matched against the item constants, so the record at index j must describe the
            ' item whose constant equals j. A j that matches no Case is skipped.
            Select Case j
                Case C_店舗               '店舗
                    ' A mintFlag of 1 shows the row, and any other value skips the whole block.
                    ' This method only ever sets Visible and Enabled to True, so a skipped row
                    ' keeps whatever state its controls already had.
                    If gudt項目Data(j).mintFlag = 1 Then

                        ' Every control in the row takes the record's X plus a fixed offset, so
                        ' changing mintPosX moves the whole row as a block. For example, with
                        ' mintPosX = 100 the label sits at 100 and the text box at 100 +
                        ' C_Left_FrTx.
                        lbl店舗.Left = gudt項目Data(j).mintPosX                                     '店舗ラベルX軸
                        txt店舗.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                      '店舗テキストX軸
                        cbo店舗.Left = gudt項目Data(j).mintPosX + C_Left_FrCm                      '店舗ラベルX軸
                        lbl店舗名.Left = gudt項目Data(j).mintPosX + C_Left_FrNm                    '店舗名ラベルX軸

                        ' Every control in the row gets the same Top so that the row lines up on
                        ' one horizontal line.
                        lbl店舗.Top = gudt項目Data(j).mintPosY                                     '店舗ラベルＹ軸
                        txt店舗.Top = gudt項目Data(j).mintPosY                                     '店舗テキストＹ軸
                        cbo店舗.Top = gudt項目Data(j).mintPosY                                     '店舗ラベルＹ軸
                        lbl店舗名.Top = gudt項目Data(j).mintPosY                                   '店舗名ラベルＹ軸

                        ' An item with mintIndex 1 always claims first focus. An item with
                        ' mintIndex 3 claims it only when gintIni店舗 is neither 0 nor 99999. Items
                        ' are visited in j order, so a later item that also qualifies overwrites
                        ' mTxtBox. The box is only stored here and is not focused.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt店舗
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 0 Or gintIni店舗 = 99999 Then
                            Else : mTxtBox = txt店舗
                            End If
                        End If

                        ' The tab position comes straight from configuration, so two records with
                        ' the same mintIndex give their boxes the same TabIndex.
                        txt店舗.TabIndex = gudt項目Data(j).mintIndex                               '初期表示フォーカス順確認

                        ' IIf returns an Object, which becomes a Boolean under Option Strict Off.
                        ' A mintTabStop of 0 gives False and any other value gives True.
                        txt店舗.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)         'TabStop可否
                        ' Only the store label trims the configured name. The other items assign
                        ' mstrName as it is, so any trailing spaces in it are shown.
                        lbl店舗.Text = gudt項目Data(j).mstrName.Trim                                       'ラベル名称表示

                        lbl店舗.Visible = True                                                      '表示のみの項目について
                        txt店舗.Visible = True                                                      '表示のみの項目について
                        cbo店舗.Visible = True
                        lbl店舗名.Visible = True

                        ' When mintInTENPO is 99999 the store controls are enabled and the code
                        ' starts as "0". Otherwise Enabled is not touched here, so the controls
                        ' keep their earlier enabled state while showing the preset store.
                        If mintInTENPO = 99999 Then
                            lbl店舗.Enabled = True                                                      '入力店舗が各店舗以外の場合は非活性にする
                            txt店舗.Enabled = True                                                      '入力店舗が各店舗以外の場合は非活性にする
                            cbo店舗.Enabled = True
                            lbl店舗名.Enabled = True
                            txt店舗.Text = "0"
                        Else
                            ' The preset store code is written as plain digits. For example, 12
                            ' becomes "12".
                            txt店舗.Text = CStr(mintInTENPO)                                   '入力店舗が各店舗の場合は自店にする
                            ' The lost-focus handler is called directly with Nothing as the event
                            ' arguments. Whatever it does for a typed code therefore also runs for
                            ' the preset code without user input, and the handler must cope with a
                            ' Nothing argument.
                            txtTenpo_LostFocus(txt店舗, Nothing)
                        End If

                        ' NnsMaxByte and MaxLength both take mintNnsMaxByte, so the two limits on
                        ' the box always match.
                        txt店舗.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt店舗.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' Tag holds the item constant, so code that reads Tag can map the box back
                        ' to its configuration record.
                        txt店舗.Tag = C_店舗
                        ' Example: if intStartLine is 780 and the store box has Top 20 and Height
                        ' 24, the start becomes 20 and the end becomes 44 unless another row
                        ' already reaches lower.
                        If intStartLine > txt店舗.Top Then intStartLine = txt店舗.Top
                        If intEndLine < (txt店舗.Top + txt店舗.Height) Then intEndLine = (txt店舗.Top + txt店舗.Height)

                    Else

                    End If

                ' The department row is a From-To pair. The From side always shows, and the To
                ' side shows only when the record asks for it.
                Case C_部門               '部門From-To
                    If gudt項目Data(j).mintFlag = 1 Then
                        lbl部門.Left = gudt項目Data(j).mintPosX                                     '部門ラベルX軸
                        txt部門F.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                      '部門テキストF X軸
                        cbo部門F.Left = gudt項目Data(j).mintPosX + C_Left_FrCm                      '部門ラベルX軸
                        lbl部門名F.Left = gudt項目Data(j).mintPosX + C_Left_FrNm                    '部門名ラベルX軸
                        ' The から label and the To controls use their own fixed offsets from
                        ' mintPosX, not the widths of the From controls.
                        lbl部門から.Left = gudt項目Data(j).mintPosX + C_Left_Kara                    '部門から部門から X軸
                        txt部門T.Left = gudt項目Data(j).mintPosX + C_Left_ToTx                      '部門テキストT X軸
                        cbo部門T.Left = gudt項目Data(j).mintPosX + C_Left_ToCm                      '部門ラベルX軸
                        lbl部門名T.Left = gudt項目Data(j).mintPosX + C_Left_ToNm                    '部門名ラベルX軸

                        lbl部門.Top = gudt項目Data(j).mintPosY                                      '部門ラベルＹ軸
                        txt部門F.Top = gudt項目Data(j).mintPosY                                     '部門テキストＹ軸
                        cbo部門F.Top = gudt項目Data(j).mintPosY                                      '部門ラベルＹ軸
                        lbl部門名F.Top = gudt項目Data(j).mintPosY                                   '部門名ラベルＹ軸
                        lbl部門から.Top = gudt項目Data(j).mintPosY                                 '部門から部門から Y軸
                        txt部門T.Top = gudt項目Data(j).mintPosY                                      '部門テキストＹ軸
                        cbo部門T.Top = gudt項目Data(j).mintPosY                                     '部門ラベルＹ軸
                        lbl部門名T.Top = gudt項目Data(j).mintPosY                                   '部門名ラベルＹ軸

                        ' The focus rule is the same as for the store. The Or is written the other
                        ' way round, which gives the same result.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt部門F
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txt部門F
                            End If
                        End If

                        ' The From and To boxes share the one mintTabStop setting, so both take
                        ' part in tab order or neither does.
                        txt部門F.TabIndex = gudt項目Data(j).mintIndex                               '初期表示フォーカス順確認
                        txt部門F.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)        'TabStop可否
                        ' The To box gets mintIndex + 1, so with mintIndex 5 the From box is 5 and
                        ' the To box is 6, and Tab moves from From straight to To.
                        txt部門T.TabIndex = gudt項目Data(j).mintIndex + 1                           '初期表示フォーカス順確認
                        txt部門T.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)         'TabStop可否
                        lbl部門.Text = gudt項目Data(j).mstrName                                     'ラベル名称表示

                        lbl部門.Visible = True                                                      '表示のみの項目について
                        txt部門F.Visible = True                                                     '表示のみの項目について
                        cbo部門F.Visible = True
                        lbl部門名F.Visible = True

                        ' Unlike the store row, the From side here is enabled whenever the row is
                        ' shown, whatever mintInTENPO holds.
                        lbl部門.Enabled = True                                                      '入力店舗が各店舗以外の場合は非活性にする
                        txt部門F.Enabled = True                                                     '入力店舗が各店舗以外の場合は非活性にする
                        cbo部門F.Enabled = True
                        lbl部門名F.Enabled = True
                        ' The To side is shown and enabled only when mintToTxtFlag is 1. Its text,
                        ' default and limits below are still set in either case.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lbl部門から.Visible = True                                               '部門から
                            txt部門T.Visible = True                                                  '部門Toテキスト
                            cbo部門T.Visible = True
                            lbl部門名T.Visible = True
                            lbl部門から.Enabled = True                                               '部門から
                            txt部門T.Enabled = True                                                  '部門Toテキスト
                            cbo部門T.Enabled = True
                            lbl部門名T.Enabled = True
                        End If

                        ' The Long initial values go into both the text box and its combo box as
                        ' plain digits. For example, 0 becomes "0".
                        txt部門F.Text = CStr(gudt項目Data(j).mlngInitFrom)                               '初期値の設定
                        cbo部門F.Text = CStr(gudt項目Data(j).mlngInitFrom)                               '初期値の設定
                        txt部門T.Text = CStr(gudt項目Data(j).mlngInitTo)                                '初期値の設定
                        cbo部門T.Text = CStr(gudt項目Data(j).mlngInitTo)                                '初期値の設定

                        ' NnsDefault is set only for the department row among the items in this
                        ' method.
                        txt部門F.NnsDefault = CStr(gudt項目Data(j).mlngInitFrom)                         'デフォルト値
                        txt部門T.NnsDefault = CStr(gudt項目Data(j).mlngInitTo)                           'デフォルト値
                        txt部門F.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt部門T.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt部門F.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txt部門T.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' The combo boxes take the same length limit as the text boxes beside
                        ' them.
                        cbo部門F.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        cbo部門T.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' The From and To boxes carry the same Tag, so either box maps back to the
                        ' department item.
                        txt部門F.Tag = C_部門
                        txt部門T.Tag = C_部門
                        ' Only the From box is used for the vertical range. The To box shares its
                        ' Top, but its Height is not checked.
                        If intStartLine > txt部門F.Top Then intStartLine = txt部門F.Top
                        If intEndLine < (txt部門F.Top + txt部門F.Height) Then intEndLine = (txt部門F.Top + txt部門F.Height)
                    Else

                    End If

                ' The maker row follows the department layout, with a different rule for choosing
                ' first focus.
                Case C_メーカー             'メーカーFrom-To
                    If gudt項目Data(j).mintFlag = 1 Then
                        lblメーカー.Left = gudt項目Data(j).mintPosX                                 'メーカーラベルX軸
                        txtメーカーF.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                  'メーカーテキストF X軸
                        cboメーカーF.Left = gudt項目Data(j).mintPosX + C_Left_FrCm                  'メーカーラベルX軸
                        lblメーカー名F.Left = gudt項目Data(j).mintPosX + C_Left_FrNm                'メーカー名ラベルX軸
                        lblメーカーから.Left = gudt項目Data(j).mintPosX + C_Left_Kara                'メーカーから X軸
                        txtメーカーT.Left = gudt項目Data(j).mintPosX + C_Left_ToTx                  'メーカーテキストT X軸
                        cboメーカーT.Left = gudt項目Data(j).mintPosX + C_Left_ToCm                  'メーカーラベルX軸
                        lblメーカー名T.Left = gudt項目Data(j).mintPosX + C_Left_ToNm                'メーカー名ラベルX軸

                        lblメーカー.Top = gudt項目Data(j).mintPosY                                  'メーカーラベルＹ軸
                        txtメーカーF.Top = gudt項目Data(j).mintPosY                                 'メーカーテキストＹ軸
                        cboメーカーF.Top = gudt項目Data(j).mintPosY
                        lblメーカー名F.Top = gudt項目Data(j).mintPosY                               'メーカー名ラベルＹ軸
                        lblメーカーから.Top = gudt項目Data(j).mintPosY
                        txtメーカーT.Top = gudt項目Data(j).mintPosY                                 'メーカーテキストＹ軸
                        cboメーカーT.Top = gudt項目Data(j).mintPosY
                        lblメーカー名T.Top = gudt項目Data(j).mintPosY                               'メーカー名ラベルＹ軸
                        ' The condition here is the reverse of the other rows. The maker box
                        ' claims focus only when gintIni店舗 is 0 or 99999 and mintIndex is 1, so a
                        ' mintIndex of 3 never gives it focus.
                        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            If gudt項目Data(j).mintIndex = 1 Then
                                mTxtBox = txtメーカーF                                                  '初期表示フォーカス確認
                            End If
                        End If
                        txtメーカーF.TabIndex = gudt項目Data(j).mintIndex                           '初期表示フォーカス順確認
                        txtメーカーF.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)    'TabStop可否
                        ' The To box follows the From box in tab order, as in the department row.
                        txtメーカーT.TabIndex = gudt項目Data(j).mintIndex + 1                       '初期表示フォーカス順確認
                        txtメーカーT.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)     'TabStop可否
                        lblメーカー.Text = gudt項目Data(j).mstrName                                 'ラベル名称表示

                        lblメーカー.Visible = True                                                  '表示のみの項目について
                        txtメーカーF.Visible = True                                                 '表示のみの項目について
                        cboメーカーF.Visible = True
                        lblメーカー名F.Visible = True

                        lblメーカー.Enabled = True                                                  '入力店舗が各店舗以外の場合は非活性にする
                        txtメーカーF.Enabled = True                                                 '入力店舗が各店舗以外の場合は非活性にする
                        cboメーカーF.Enabled = True
                        lblメーカー名F.Enabled = True
                        ' As with the department row, the To side is shown only when mintToTxtFlag
                        ' is 1.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lblメーカーから.Visible = True                                           'メーカーから
                            txtメーカーT.Visible = True                                              'メーカーTOテキスト
                            cboメーカーT.Visible = True
                            lblメーカー名T.Visible = True

                            lblメーカーから.Enabled = True                                           'メーカーから
                            txtメーカーT.Enabled = True                                              'メーカーTOテキスト
                            cboメーカーT.Enabled = True
                            lblメーカー名T.Enabled = True
                        End If

                        ' The maker From and To values start from the configured numbers in both
                        ' the text boxes and the combo boxes.
                        txtメーカーF.Text = CStr(gudt項目Data(j).mlngInitFrom)                           '初期値の設定
                        cboメーカーF.Text = CStr(gudt項目Data(j).mlngInitFrom)                           '初期値の設定
                        txtメーカーT.Text = CStr(gudt項目Data(j).mlngInitTo)                             '初期値の設定
                        cboメーカーT.Text = CStr(gudt項目Data(j).mlngInitTo)                             '初期値の設定

                        txtメーカーF.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtメーカーT.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtメーカーF.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txtメーカーT.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        cboメーカーF.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        cboメーカーT.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' Tag maps both maker boxes back to the maker item.
                        txtメーカーF.Tag = C_メーカー
                        txtメーカーT.Tag = C_メーカー
                        If intStartLine > txtメーカーF.Top Then intStartLine = txtメーカーF.Top
                        If intEndLine < (txtメーカーF.Top + txtメーカーF.Height) Then intEndLine = (txtメーカーF.Top + txtメーカーF.Height)
                    Else

                    End If

                ' The class row uses the same offsets, focus rule and To-side switch as the
                ' department row.
                Case C_クラス              'クラスFrom-To
                    If gudt項目Data(j).mintFlag = 1 Then

                        lblクラス.Left = gudt項目Data(j).mintPosX                                   'クラスラベルX軸
                        txtクラスF.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                    'クラステキストF X軸
                        cboクラスF.Left = gudt項目Data(j).mintPosX + C_Left_FrCm                    'クラスラベルX軸
                        lblクラス名F.Left = gudt項目Data(j).mintPosX + C_Left_FrNm                  'クラス名ラベルX軸
                        lblクラスから.Left = gudt項目Data(j).mintPosX + C_Left_Kara                  'クラスから X軸
                        txtクラスT.Left = gudt項目Data(j).mintPosX + C_Left_ToTx                    'クラステキストT X軸
                        cboクラスT.Left = gudt項目Data(j).mintPosX + C_Left_ToCm                    'クラスラベルX軸
                        lblクラス名T.Left = gudt項目Data(j).mintPosX + C_Left_ToNm                  'クラス名ラベルX軸

                        lblクラス.Top = gudt項目Data(j).mintPosY                                    'クラスラベルＹ軸
                        txtクラスF.Top = gudt項目Data(j).mintPosY                                   'クラステキストＹ軸
                        cboクラスF.Top = gudt項目Data(j).mintPosY
                        lblクラス名F.Top = gudt項目Data(j).mintPosY                                 'クラス名ラベルＹ軸
                        lblクラスから.Top = gudt項目Data(j).mintPosY
                        txtクラスT.Top = gudt項目Data(j).mintPosY                                   'クラステキストＹ軸
                        cboクラスT.Top = gudt項目Data(j).mintPosY
                        lblクラス名T.Top = gudt項目Data(j).mintPosY                                 'クラス名ラベルＹ軸
                        ' mintIndex 1 claims first focus. mintIndex 3 claims it only when
                        ' gintIni店舗 is neither 99999 nor 0.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txtクラスF
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txtクラスF
                            End If
                        End If
                        txtクラスF.TabIndex = gudt項目Data(j).mintIndex                             '初期表示フォーカス順確認
                        txtクラスF.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)      'TabStop可否
                        txtクラスT.TabIndex = gudt項目Data(j).mintIndex + 1                         '初期表示フォーカス順確認
                        txtクラスT.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)      'TabStop可否
                        lblクラス.Text = gudt項目Data(j).mstrName                                   'ラベル名称表示

                        lblクラス.Visible = True                                                    '表示のみの項目について
                        txtクラスF.Visible = True                                                   '表示のみの項目について
                        cboクラスF.Visible = True
                        lblクラス名F.Visible = True

                        lblクラス.Enabled = True                                                    '入力店舗が各店舗以外の場合は非活性にする
                        txtクラスF.Enabled = True                                                   '入力店舗が各店舗以外の場合は非活性にする
                        cboクラスF.Enabled = True
                        lblクラス名F.Enabled = True
                        ' When mintToTxtFlag is not 1, the To box, its combo and the から label keep
                        ' their earlier visibility.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lblクラスから.Visible = True                           'クラスから
                            lblクラス名T.Visible = True
                            txtクラスT.Visible = True                           'クラスTOテキスト
                            cboクラスT.Visible = True
                            lblクラスから.Enabled = True                           'クラスから
                            txtクラスT.Enabled = True                           'クラスTOテキスト
                            cboクラスT.Enabled = True
                            lblクラス名T.Enabled = True
                        End If

                        ' The class initial values are written as plain digits into the boxes and
                        ' combos, with no NnsDefault set.
                        txtクラスF.Text = CStr(gudt項目Data(j).mlngInitFrom)                             '初期値の設定
                        cboクラスF.Text = CStr(gudt項目Data(j).mlngInitFrom)                             '初期値の設定
                        txtクラスT.Text = CStr(gudt項目Data(j).mlngInitTo)                               '初期値の設定
                        cboクラスT.Text = CStr(gudt項目Data(j).mlngInitTo)                               '初期値の設定

                        txtクラスF.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtクラスT.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtクラスF.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        cboクラスF.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txtクラスT.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        cboクラスT.MaxLength = gudt項目Data(j).mintNnsMaxByte


                        txtクラスF.Tag = C_クラス
                        txtクラスT.Tag = C_クラス
                        ' The class row widens the shared vertical range by its From box only.
                        If intStartLine > txtクラスF.Top Then intStartLine = txtクラスF.Top
                        If intEndLine < (txtクラスF.Top + txtクラスF.Height) Then intEndLine = (txtクラスF.Top + txtクラスF.Height)
                    Else

                    End If

                ' The registration-date row has no combo boxes. Its から label and To box are placed
                ' by chaining widths, not by fixed offsets.
                Case C_登録日付             '登録日付From-To
                    If gudt項目Data(j).mintFlag = 1 Then

                        lbl登録日付.Left = gudt項目Data(j).mintPosX                                 '登録日付ラベルX軸
                        txt登録日付F.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                  '登録日付テキストF X軸
                        ' Example: if the From box has Left 150 and Width 90, the から label goes to
                        ' 240; if that label is 24 wide, the To box goes to 264. Resizing the From
                        ' box at design time therefore shifts everything after it.
                        lbl登録日付から.Left = txt登録日付F.Left + txt登録日付F.Width
                        txt登録日付T.Left = lbl登録日付から.Left + lbl登録日付から.Width                                 '登録日付テキストT X軸

                        lbl登録日付.Top = gudt項目Data(j).mintPosY                                   '登録日付ラベルＹ軸
                        txt登録日付F.Top = gudt項目Data(j).mintPosY                                   '登録日付テキストF Y軸
                        lbl登録日付から.Top = gudt項目Data(j).mintPosY
                        txt登録日付T.Top = gudt項目Data(j).mintPosY                                  '登録日付テキストT Y軸
                        ' The focus rule is the same as for the department and class rows.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt登録日付F
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txt登録日付F
                            End If
                        End If
                        txt登録日付F.TabIndex = gudt項目Data(j).mintIndex                           '初期表示フォーカス順確認
                        txt登録日付F.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)    'TabStop可否
                        ' The To date box follows the From box in tab order.
                        txt登録日付T.TabIndex = gudt項目Data(j).mintIndex + 1                       '初期表示フォーカス順確認
                        txt登録日付T.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)    'TabStop可否
                        lbl登録日付.Text = gudt項目Data(j).mstrName                                 'ラベル名称表示

                        lbl登録日付.Visible = True                                                  '表示のみの項目について
                        txt登録日付F.Visible = True                                                 '表示のみの項目について

                        lbl登録日付.Enabled = True                                                  '入力店舗が各店舗以外の場合は非活性にする
                        txt登録日付F.Enabled = True                                                 '入力店舗が各店舗以外の場合は非活性にする
                        ' When mintToTxtFlag is not 1, only the From date box and its label are
                        ' shown.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lbl登録日付から.Visible = True                                           '登録日付から
                            txt登録日付T.Visible = True                                          '登録日付TOテキスト

                            lbl登録日付から.Enabled = True                                           '登録日付から
                            txt登録日付T.Enabled = True                                          '登録日付TOテキスト
                        End If


                        ' The dates start as CStr of the configured Long values, so they appear as
                        ' plain digits with no separators or date formatting.
                        txt登録日付F.Text = CStr(gudt項目Data(j).mlngInitFrom)                           '初期値の設定
                        txt登録日付T.Text = CStr(gudt項目Data(j).mlngInitTo)                             '初期値の設定

                        txt登録日付F.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt登録日付T.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt登録日付F.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txt登録日付T.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        txt登録日付F.Tag = C_登録日付
                        txt登録日付T.Tag = C_登録日付
                        ' The date row adds its From box to the vertical range.
                        If intStartLine > txt登録日付F.Top Then intStartLine = txt登録日付F.Top
                        If intEndLine < (txt登録日付F.Top + txt登録日付F.Height) Then intEndLine = (txt登録日付F.Top + txt登録日付F.Height)
                    Else

                    End If

                ' The shelf-number row uses the same width chaining as the date row. The から label
                ' starts where the From box ends.
                Case C_棚番号              '棚番号From-To
                    If gudt項目Data(j).mintFlag = 1 Then

                        lbl棚番号.Left = gudt項目Data(j).mintPosX                                   '棚番号ラベルX軸
                        txt棚番号F.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                    '棚番号テキストF X軸
                        lbl棚番号から.Left = txt棚番号F.Left + txt棚番号F.Width
                        txt棚番号T.Left = lbl棚番号から.Left + lbl棚番号から.Width                     '棚番号テキストT X軸

                        lbl棚番号.Top = gudt項目Data(j).mintPosY                                    '棚番号ラベルＹ軸
                        txt棚番号F.Top = gudt項目Data(j).mintPosY                                   '棚番号テキストＹ軸
                        lbl棚番号から.Top = gudt項目Data(j).mintPosY
                        txt棚番号T.Top = gudt項目Data(j).mintPosY

                        ' mintIndex 1 claims focus, and mintIndex 3 claims it only when gintIni店舗
                        ' is neither 99999 nor 0.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt棚番号F
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txt棚番号F
                            End If
                        End If
                        txt棚番号F.TabIndex = gudt項目Data(j).mintIndex                             '初期表示フォーカス順確認
                        txt棚番号F.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)      'TabStop可否
                        txt棚番号T.TabIndex = gudt項目Data(j).mintIndex + 1                         '初期表示フォーカス順確認
                        txt棚番号T.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)      'TabStop可否
                        lbl棚番号.Text = gudt項目Data(j).mstrName                                   'ラベル名称表示

                        lbl棚番号.Visible = True                                                    '表示のみの項目について
                        txt棚番号F.Visible = True                                                   '表示のみの項目について

                        lbl棚番号.Enabled = True                                                    '入力店舗が各店舗以外の場合は非活性にする
                        txt棚番号F.Enabled = True                                                   '入力店舗が各店舗以外の場合は非活性にする
                        ' The To shelf box and its label are shown only when mintToTxtFlag is 1.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lbl棚番号から.Visible = True
                            txt棚番号T.Visible = True

                            lbl棚番号から.Enabled = True
                            txt棚番号T.Enabled = True
                        End If

                        ' The shelf numbers start as plain digits taken from the configured From
                        ' and To values.
                        txt棚番号F.Text = CStr(gudt項目Data(j).mlngInitFrom)                             '初期値の設定
                        txt棚番号T.Text = CStr(gudt項目Data(j).mlngInitTo)                               '初期値の設定
                        txt棚番号F.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt棚番号T.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt棚番号F.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txt棚番号T.MaxLength = gudt項目Data(j).mintNnsMaxByte


                        ' Both shelf boxes carry the shelf item constant in Tag.
                        txt棚番号F.Tag = C_棚番号
                        txt棚番号T.Tag = C_棚番号
                        If intStartLine > txt棚番号F.Top Then intStartLine = txt棚番号F.Top
                        If intEndLine < (txt棚番号F.Top + txt棚番号F.Height) Then intEndLine = (txt棚番号F.Top + txt棚番号F.Height)
                    Else

                    End If

                ' The product-name item is a single box with no From-To pair.
                Case C_商品名              '商品名
                    If gudt項目Data(j).mintFlag = 1 Then
                        lbl商品名.Left = gudt項目Data(j).mintPosX                                   '商品名ラベルX軸
                        txt商品名.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                    '商品名テキストX軸

                        lbl商品名.Top = gudt項目Data(j).mintPosY                                   '商品名ラベルＹ軸
                        txt商品名.Top = gudt項目Data(j).mintPosY                                   '商品名テキストＹ軸
                        ' The product name follows the usual focus rule.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt商品名
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txt商品名
                            End If
                        End If
                        txt商品名.TabIndex = gudt項目Data(j).mintIndex                              '初期表示フォーカス確認

                        txt商品名.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)       'TabStop可否
                        lbl商品名.Text = gudt項目Data(j).mstrName                                   'ラベル名称表示

                        lbl商品名.Visible = True                                                   '表示のみの項目について
                        txt商品名.Visible = True                                                   '表示のみの項目について

                        lbl商品名.Enabled = True                                                   '入力店舗が各店舗以外の場合は非活性にする
                        txt商品名.Enabled = True                                                   '入力店舗が各店舗以外の場合は非活性にする

                        ' Setting Text to Nothing clears the box, so the product name always
                        ' starts empty and mlngInitFrom is not used for this item.
                        txt商品名.Text = Nothing                                                   '初期値の設定
                        txt商品名.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt商品名.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        txt商品名.Tag = C_商品名
                        If intStartLine > txt商品名.Top Then intStartLine = txt商品名.Top
                        If intEndLine < (txt商品名.Top + txt商品名.Height) Then intEndLine = (txt商品名.Top + txt商品名.Height)
                    Else

                    End If

                ' The product-number row never sets mTxtBox, whatever its mintIndex, so it can
                ' never be the first-focus box.
                Case C_商品番号             '商品番号
                    If gudt項目Data(j).mintFlag = 1 Then
                        lbl商品番号.Left = gudt項目Data(j).mintPosX                                 '商品番号ラベルX軸
                        txt商品番号.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                  '商品番号テキストX軸
                        ' The memo label sits at the name offset, where other rows put their name
                        ' label.
                        lbl商品番号Memo.Left = gudt項目Data(j).mintPosX + C_Left_FrNm               '商品番号メモラベルX軸

                        lbl商品番号.Top = gudt項目Data(j).mintPosY                                  '商品番号ラベルＹ軸
                        txt商品番号.Top = gudt項目Data(j).mintPosY                                  '商品番号テキストＹ軸
                        lbl商品番号Memo.Top = gudt項目Data(j).mintPosY                              '商品番号メモラベルＹ軸
                        txt商品番号.TabIndex = gudt項目Data(j).mintIndex                            '初期表示フォーカス順確認

                        txt商品番号.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)     'TabStop可否
                        lbl商品番号.Text = gudt項目Data(j).mstrName                                 'ラベル名称表示

                        lbl商品番号.Visible = True                                                  '表示のみの項目について
                        txt商品番号.Visible = True                                                  '表示のみの項目について
                        lbl商品番号Memo.Visible = True                                              '表示のみの項目について

                        lbl商品番号.Enabled = True                                                  '入力店舗が各店舗以外の場合は非活性にする
                        txt商品番号.Enabled = True                                                  '入力店舗が各店舗以外の場合は非活性にする
                        lbl商品番号Memo.Enabled = True                                              '入力店舗が各店舗以外の場合は非活性にする

                        ' The product number starts from mlngInitFrom as plain digits.
                        txt商品番号.Text = CStr(gudt項目Data(j).mlngInitFrom)                       '初期値の設定
                        ' The memo text comes from mstrNoteContents with surrounding spaces
                        ' trimmed, not from mstrName.
                        lbl商品番号Memo.Text = gudt項目Data(j).mstrNoteContents.Trim                      '初期表示

                        txt商品番号.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt商品番号.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' The product-number box is tagged with its item constant and then counted
                        ' in the vertical range.
                        txt商品番号.Tag = C_商品番号
                        If intStartLine > txt商品番号.Top Then intStartLine = txt商品番号.Top
                        If intEndLine < (txt商品番号.Top + txt商品番号.Height) Then intEndLine = (txt商品番号.Top + txt商品番号.Height)
                    Else

                    End If

                ' In the price row a panel, pnl価格, takes the place of the label. No mstrName text
                ' is assigned to it here.
                Case C_価格               '価格From-To
                    If gudt項目Data(j).mintFlag = 1 Then

                        pnl価格.Left = gudt項目Data(j).mintPosX                                                 '価格ラベルX軸
                        ' The From box starts right after the panel's width, and the rest is
                        ' chained by widths. Example: a panel at 100 that is 80 wide puts the From
                        ' box at 180.
                        txt価格F.Left = gudt項目Data(j).mintPosX + pnl価格.Width                               '価格テキストF X軸
                        lbl売単価から.Left = txt価格F.Left + txt価格F.Width                                       '価格テキストT
                        txt価格T.Left = lbl売単価から.Left + lbl売単価から.Width                               '価格テキストT X軸

                        pnl価格.Top = gudt項目Data(j).mintPosY                                                   '価格ラベルＹ軸
                        txt価格F.Top = gudt項目Data(j).mintPosY                                                   '価格テキストF Y軸
                        lbl売単価から.Top = gudt項目Data(j).mintPosY                                                '価格テキストT
                        txt価格T.Top = gudt項目Data(j).mintPosY                                                  '価格テキストT Y軸
                        ' The price row follows the usual focus rule.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txt価格F
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txt価格F
                            End If
                        End If
                        txt価格F.TabIndex = gudt項目Data(j).mintIndex                               '初期表示フォーカス順確認
                        txt価格F.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)        'TabStop可否
                        ' The To price box follows the From box in tab order.
                        txt価格T.TabIndex = gudt項目Data(j).mintIndex + 1                           '初期表示フォーカス順確認
                        txt価格T.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)        'TabStop可否

                        pnl価格.Visible = True                                                      '表示のみの項目について
                        txt価格F.Visible = True                                                     '表示のみの項目について

                        pnl価格.Enabled = True                                                      '入力店舗が各店舗以外の場合は非活性にする
                        txt価格F.Enabled = True                                                     '入力店舗が各店舗以外の場合は非活性にする
                        ' The To price box and the から label are shown only when mintToTxtFlag is
                        ' 1.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lbl売単価から.Visible = True                                              '価格から
                            txt価格T.Visible = True                                                  '価格TOテキスト

                            lbl売単価から.Enabled = True                                              '価格から
                            txt価格T.Enabled = True                                                 '価格TOテキスト
                        End If
                        ' The pattern "#,###,##0" adds group separators and always keeps at least
                        ' one digit. For example, 1234567 becomes "1,234,567" and 0 becomes "0".
                        txt価格F.Text = gudt項目Data(j).mlngInitFrom.ToString("#,###,##0")          '初期値の設定
                        txt価格T.Text = gudt項目Data(j).mlngInitTo.ToString("#,###,##0")            '初期値の設定

                        txt価格F.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt価格T.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txt価格F.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txt価格T.MaxLength = gudt項目Data(j).mintNnsMaxByte


                        ' Both price boxes are tagged with the price item constant.
                        txt価格F.Tag = C_価格
                        txt価格T.Tag = C_価格
                        If intStartLine > txt価格F.Top Then intStartLine = txt価格F.Top
                        If intEndLine < (txt価格F.Top + txt価格F.Height) Then intEndLine = (txt価格F.Top + txt価格F.Height)
                    Else

                    End If

                ' The report row chains its から label and To box by widths, like the date and shelf
                ' rows.
                Case C_レポート              'レポートFrom-To
                    If gudt項目Data(j).mintFlag = 1 Then

                        lblレポート.Left = gudt項目Data(j).mintPosX                                    'レポートラベルX軸
                        txtレポートF.Left = gudt項目Data(j).mintPosX + C_Left_FrTx                     'レポートテキストF X軸
                        lblレポートから.Left = txtレポートF.Left + txtレポートF.Width
                        txtレポートT.Left = lblレポートから.Left + lblレポートから.Width                  'レポートテキストT X軸

                        lblレポート.Top = gudt項目Data(j).mintPosY                                    'レポートラベルＹ軸
                        txtレポートF.Top = gudt項目Data(j).mintPosY                                    'レポートテキストF Y軸
                        lblレポートから.Top = gudt項目Data(j).mintPosY
                        txtレポートT.Top = gudt項目Data(j).mintPosY                                   'レポートテキストT Y軸
                        ' The report row follows the usual focus rule.
                        If gudt項目Data(j).mintIndex = 1 Then                                       '初期表示フォーカス確認
                            mTxtBox = txtレポートF
                        ElseIf gudt項目Data(j).mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else : mTxtBox = txtレポートF
                            End If
                        End If
                        txtレポートF.TabIndex = gudt項目Data(j).mintIndex                           '初期表示フォーカス順確認
                        txtレポートF.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)     'TabStop可否
                        txtレポートT.TabIndex = gudt項目Data(j).mintIndex + 1                           '初期表示フォーカス順確認
                        txtレポートT.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)     'TabStop可否
                        lblレポート.Text = gudt項目Data(j).mstrName                                    'ラベル名称表示

                        lblレポート.Visible = True                                                   '表示のみの項目について
                        txtレポートF.Visible = True                                                  '表示のみの項目について

                        lblレポート.Enabled = True                                                   '入力店舗が各店舗以外の場合は非活性にする
                        txtレポートF.Enabled = True                                                  '入力店舗が各店舗以外の場合は非活性にする

                        ' The To report box is shown only when mintToTxtFlag is 1.
                        If gudt項目Data(j).mintToTxtFlag = 1 Then
                            lblレポートから.Visible = True
                            txtレポートT.Visible = True

                            lblレポートから.Enabled = True
                            txtレポートT.Enabled = True
                        End If
                        ' The report values start as plain digits from the configured From and To.
                        txtレポートF.Text = CStr(gudt項目Data(j).mlngInitFrom)                             '初期値の設定
                        txtレポートT.Text = CStr(gudt項目Data(j).mlngInitTo)                               '初期値の設定

                        txtレポートF.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtレポートT.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtレポートF.MaxLength = gudt項目Data(j).mintNnsMaxByte
                        txtレポートT.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        txtレポートF.Tag = C_レポート
                        txtレポートT.Tag = C_レポート
                        ' The report row adds its From box to the vertical range.
                        If intStartLine > txtレポートF.Top Then intStartLine = txtレポートF.Top
                        If intEndLine < (txtレポートF.Top + txtレポートF.Height) Then intEndLine = (txtレポートF.Top + txtレポートF.Height)
                    Else

                    End If

                Case C_仕入先               '仕入れ先
                    If gudt項目Data(j).mintFlag = 1 Then    'DISP_NOが11で登録されてる
                        ' The supplier controls are placed from the To-side offsets less 424, and
                        ' the name label sits 48 to the right of the code box. This row never
                        ' updates intStartLine or intEndLine, so it does not affect the header
                        ' height.
                        lblSiire.Left = gudt項目Data(j).mintPosX + C_Left_ToTx - 424                'ラベルX軸
                        cbo仕入.Left = gudt項目Data(j).mintPosX + C_Left_ToCm - 424
                        txtSiire_CD.Left = gudt項目Data(j).mintPosX + C_Left_ToNm - 424            'テキストボックスx軸
                        lblSiire_NM.Left = gudt項目Data(j).mintPosX + C_Left_ToNm - 424 + 48        '名称表示ラベルx軸

                        lblSiire.Top = gudt項目Data(j).mintPosY                                     'ラベルy軸
                        cbo仕入.Top = gudt項目Data(j).mintPosY
                        txtSiire_CD.Top = gudt項目Data(j).mintPosY                                  'テキストボックスy軸
                        lblSiire_NM.Top = gudt項目Data(j).mintPosY                                  '名称表示ラベルy軸

                        ' The label text and supplier name come from mstrSiire and mstrSiire_NM,
                        ' not from the configured mstrName.
                        lblSiire.Text = mstrSiire                                   'ラベル名称表示
                        ' The pattern "#0" writes the code with at least one digit. For example, 0
                        ' becomes "0" and 123 becomes "123".
                        txtSiire_CD.Text = Format(mintSiire_CD, "#0")
                        lblSiire_NM.Text = mstrSiire_NM                             '名称

                        lblSiire.Visible = True
                        txtSiire_CD.Visible = True
                        lblSiire_NM.Visible = True                                                  '表示のみの項目について
                        cbo仕入.Visible = True

                        ' The supplier row sets tab order but never sets mTxtBox or Enabled, so
                        ' the supplier box cannot be chosen for first focus here.
                        txtSiire_CD.TabIndex = gudt項目Data(j).mintIndex                            '初期表示フォーカス順確認
                        txtSiire_CD.TabStop = IIf(gudt項目Data(j).mintTabStop = 0, False, True)     'TabStop可否

                        ' The configured initial value is used only when no supplier was preset
                        ' through mintSiire_CD, so the code and the name shown above stay a pair.
                        If mintSiire_CD = 0 Then txtSiire_CD.Text = CStr(gudt項目Data(j).mlngInitFrom) '初期値の設定

                        ' As in the other rows, both length limits come from the same
                        ' mintNnsMaxByte.
                        txtSiire_CD.NnsMaxByte = gudt項目Data(j).mintNnsMaxByte
                        txtSiire_CD.MaxLength = gudt項目Data(j).mintNnsMaxByte

                        ' The supplier box is tagged with the supplier item constant so it can be
                        ' matched to its record.
                        txtSiire_CD.Tag = C_仕入先
                    Else
                        ' When the supplier row is not shown, mintSiire_Type is reset to 0. This
                        ' is the only item whose hidden branch does anything.
                        mintSiire_Type = 0
                    End If

            End Select

        Next

        ' Only the first entry of gudtラジオボタン項目Data is used. The pass for j = 2 does nothing.
        For j = 1 To 2
            If j = 1 Then
                ' The radio group is shown only when the first radio record has mintFlag 1.
                ' Otherwise the group and both buttons keep their earlier state.
                If gudtラジオボタン項目Data(j).mintFlag = 1 Then
                    gbx検索方法.Enabled = True
                    gbx検索方法.Visible = True
                    gbx検索方法.Text = gudtラジオボタン項目Data(j).mstrGbxNm

                    ' The prefix-match button is checked whenever the group is shown, even if its
                    ' own flag is not 1 and it stays hidden.
                    rbn前方一致.Checked = True

                    ' Each button is shown and renamed only when its own flag is 1.
                    If gudtラジオボタン項目Data(j).mintRbnFlag1 = 1 Then
                        rbn前方一致.Text = gudtラジオボタン項目Data(j).mstrRbnNm1
                        rbn前方一致.Enabled = True
                        rbn前方一致.Visible = True
                    End If
                    If gudtラジオボタン項目Data(j).mintRbnFlag2 = 1 Then
                        rbn部分一致.Text = gudtラジオボタン項目Data(j).mstrRbnNm2
                        rbn部分一致.Enabled = True
                        rbn部分一致.Visible = True
                    End If

                    ' The group box takes its X less 35 and its width less 20, while Y and height
                    ' are used as configured. Example: X 500 and width 300 give Left 465 and Width
                    ' 280.
                    gbx検索方法.SetBounds(gudtラジオボタン項目Data(j).mintLocationX - 35, gudtラジオボタン項目Data(j).mintLocationY, _
                                          gudtラジオボタン項目Data(j).mintSizeWidth - 20, gudtラジオボタン項目Data(j).mintSizeHeight)

                    '表示項目の上限と下限を求める
                    If intStartLine > gbx検索方法.Top Then intStartLine = gbx検索方法.Top
                    ' The group box counts toward the header's vertical range like the item rows.
                    If intEndLine < (gbx検索方法.Top + gbx検索方法.Height) Then intEndLine = (gbx検索方法.Top + gbx検索方法.Height)
                End If
            End If
        Next
        '高さ取得
        intEndLine = intEndLine + intStartLine                                  '処理上行わないが、念のため入れる
        ' The sum on the previous line adds the top gap to the lowest bottom edge, and 2 more is
        ' added here. Example: start 10 and end 150 give 160, so the panel height is 162.
        pnlHead.Height = intEndLine + 2
        '明細縦位置取得
        dgvBody.Top = pnlHead.Top + pnlHead.Height + 5
        ' The grid is placed 5 below the panel and ends 5 above lblMemo1, so pnlHead.Height must
        ' be set first. Example: pnlHead.Top 0 and Height 162 give a grid Top of 167, and with
        ' lblMemo1.Top at 600 the grid Height is 428.
        dgvBody.Height = lblMemo1.Top - dgvBody.Top - 5
    End Sub
End Class

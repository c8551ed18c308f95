' Drives a selection form's supplier and store pickers and its XML-defined screen layout. Each
' combo box is widened leftward over its code textbox while open and put back to its saved left
' and width when it closes or a choice is committed. A committed choice copies the row's CD and NM
' into the textbox and label, then moves focus on. A supplier code typed by hand is looked up by
' name when its textbox loses focus. The layout is loaded by deserializing the definition file,
' splitting each comma-separated field into the shared item arrays, then applying them.
Imports System.Data.OracleClient
Imports Microsoft.VisualBasic
Imports System.Xml.Serialization
Imports System.Xml
Imports NnsTextBox

Partial Public Class mFrmSYOHN_SELECT

    '画面Xml定義用

    Private WithEvents lblSiire_NM As System.Windows.Forms.Label

#Region " Windows フォーム デザイナで生成されたコード "

    '****************************************
    '*  仕入先コンボボックスドロップダウン時処理*
    '****************************************
    Private Sub cbo仕入_DropDownClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入.DropDownClosed

        ' Restores the bounds saved before the list opened; if those saved values were stale, the
        ' combo would close at the wrong place or size.
        With cbo仕入
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireWidth, .Height)             'Drop Down前の大きさにする
            .Refresh()
        End With

        '次項目にジャンプ
        Me.SelectNextControl(txtSiire_CD, True, True, True, True)

    End Sub


    '***************************************************************************
    'NAME         : cbo仕入_SelectionChangeCommited
    'Discription  : コンボボックス選択時テキストボックスに反映
    'Parameter    :
    '           sender : Proc呼び出し元を表す引数
    '           e : イベントを表すオブジェクト
    'Return       :
    '***************************************************************************
    Private Sub cbo仕入_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入.SelectionChangeCommitted

        Dim drwRow As DataRow

        ' Rows are indexed by the combo's SelectedIndex, so gdtbSiire must list rows in the same
        ' order as the combo's items; picking the third item reads Rows(2).
        drwRow = gdtbSiire.Rows.Item(cbo仕入.SelectedIndex)

        ' The size is restored here as well as in DropDownClosed, so the combo returns to normal
        ' whichever of the two events runs.
        With cbo仕入
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireWidth, .Height)             'Drop Down前の大きさにする
            .Refresh()
        End With

        '取得データを設定
        txtSiire_CD.Text = Format(CLng(drwRow.Item("CD")), "####0")
        ' The code line above goes through CLng and "####0", so a CD of 00123 shows as "123" and a
        ' CD of 0 shows as "0", never blank.
        lblSiire_NM.Text = drwRow.Item("NM").ToString()

        '次項目にジャンプ
        Me.SelectNextControl(txtSiire_CD, True, True, True, True)

    End Sub

    '***************************************************************************
    'NAME         : txtSiire_CD_LostFocus
    'Discription  : テキストボックスから離れた時、P_ZTCM0112をコールして該当する仕入先の名称を表示
    'Parameter    :
    '           sender : Proc呼び出し元を表す引数
    '           e : イベントを表すオブジェクト
    'Return       :
    '***************************************************************************
    Private Sub txtSiire_CD_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSiire_CD.LostFocus

        Dim intSiire_CD As Integer
        Dim blnExist As Boolean

        ' In VB, comparing Text to Nothing is true for an empty string, so focus stays on an empty
        ' box and the user cannot move on without a code.
        If txtSiire_CD.Text = Nothing Then                      '仕入先のTBが空白ならフォーカスセット
            txtSiire_CD.Focus()
            Exit Sub
        End If

        ' Implicit string-to-Integer conversion, so text such as "007" becomes 7.
        intSiire_CD = txtSiire_CD.Text

        ' A code of zero means no supplier: the name is cleared and no lookup is made.
        If intSiire_CD = 0 Then                                 'ゼロは処理をしない
            lblSiire_NM.Text = ""
            Exit Sub
        End If
        ' The shared request array is cut to a single slot, dropping earlier entries, and is then
        ' filled with company and supplier code before the lookup runs.
        ReDim gobjSIIRE.mudtSIIRE(0)
        With gobjSIIRE
            .mudtSIIRE(0).mintKAISYA = gintIni会社                  '会社CD
            .mudtSIIRE(0).mintCD = intSiire_CD                   '仕入先CD

            ' A True result means a record was found; the name is then read back from slot 0 of
            ' the same array.
            blnExist = gobjSIIRE.fnc仕入先_get                           'エラーならレコード無し

            If blnExist = True Then                                  'レコードがある場合
                lblSiire_NM.Text = .mudtSIIRE(0).mstrNM              '仕入先名称
            Else
                ' Setting Text to Nothing leaves the label empty when no supplier matches.
                lblSiire_NM.Text = Nothing                           'レコード無しの場合
            End If
        End With
    End Sub

    ''' <summary>
    ''' Binding gdtbTenpo as DataSource makes the item order equal the table's row order, which
    ''' cbo店舗_SelectionChangeCommited relies on when it indexes Rows by SelectedIndex.
    ''' </summary>
    Private Sub subCbo店舗_Set()

        With cbo店舗
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With

    End Sub

    '****************************************
    '*  店舗コンボボックスドロップダウン時処理  *
    '****************************************
    Private Sub cbo店舗_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗.DropDown

        With cbo店舗
            ' Saves the closed-state left and width; the close and commit handlers restore from
            ' these two fields.
            intSaveTenpoLeft = .Left
            intSaveTenpoWidth = .Width
            ' The left edge moves to the textbox's left and the width grows by the gap, so the
            ' right edge stays put: textbox at 100, combo at 160 with width 80 gives left 100,
            ' width 140, right edge still 240.
            .SetBounds(txt店舗.Left, .Top, intSaveTenpoLeft - txt店舗.Left + .Width, .Height)   'Drop Down時の大きさにする
            ' Caps the open list at ten visible rows.
            .MaxDropDownItems = 10
        End With

    End Sub

    '****************************************
    '*  店舗コンボボックスドロップダウン時処理  *
    '****************************************
    Private Sub cbo店舗_DropDownClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗.DropDownClosed

        With cbo店舗
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoWidth, .Height)             'Drop Down前の大きさにする
            .Refresh()
        End With

        '次項目にジャンプ
        Me.SelectNextControl(txt店舗, True, True, True, True)

    End Sub

    '***************************************************************************
    'NAME         : cbo店舗_SelectionChangeCommited
    'Discription  : コンボボックス選択時テキストボックスに反映
    'Parameter    :
    '           sender : Proc呼び出し元を表す引数
    '           e : イベントを表すオブジェクト
    'Return       :
    '***************************************************************************
    Private Sub cbo店舗_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗.SelectionChangeCommitted

        Dim drwRow As DataRow

        ' Same ordering rule as the supplier list: the row at SelectedIndex must be the item the
        ' user picked.
        drwRow = gdtbTenpo.Rows.Item(cbo店舗.SelectedIndex)

        With cbo店舗
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoWidth, .Height)
            .Refresh()
        End With

        '取得データを設定
        txt店舗.Text = Format(CLng(drwRow.Item("CD")), "####0")
        ' The code and name are shown in the same way as for the supplier: CD through "####0", NM
        ' as plain text.
        lbl店舗名.Text = drwRow.Item("NM").ToString()

        '次項目にジャンプ
        Me.SelectNextControl(txt店舗, True, True, True, True)

    End Sub

#End Region

    '----------------------------------------------------------------------
    '　機能：画面項目定義XMLファイルを読込む
    '　引数：なし
    '　戻値：なし
    '----------------------------------------------------------------------
    Private Sub subXml_画面定義_Read()

        '画面項目定義のXml形式を読込む
        mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File

        'FileOpen
        Dim file As New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)

        ' The order matters: conversion reads the deserialized object and the screen setup reads
        ' the converted arrays. Any exception on the way, including a failed CInt or a short field
        ' list in the converters, lands in the Catch below.
        Try
            'XMLファイルの内容を読み込みながら、オブジェクトに関連付けていく
            mXml画面定義 = CType(serializer.Deserialize(file), XmlData)

            'FileClose
            file.Close()

            'Xmlを画面項目定義に変換
            subXml_to_項目Data()

            '画面項目セット処理
            sub画面項目セット処理()

        Catch ex As Exception
            ' The message text for 90, 90 is shown only when its lookup returns True; either way
            ' the file is closed and the form shuts.
            With gobjCommDB
                If .FncGET_MSG(90, 90) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With

            file.Close()
            Me.Close()

        End Try

    End Sub

    '----------------------------------------------------------------------
    '　機能：Xmlの内容を画面項目定義に格納する
    '　引数：なし
    '　戻値：なし
    '----------------------------------------------------------------------
    Private Sub subXml_to_項目Data()
        Dim strData() As String

        ' Set before any field is converted, so it stays 14 unless one of the item constants below
        ' writes to slot 0.
        gudt項目Data(0).mintHome = 14

        ' Split of an empty or missing field gives a one-element array, which the converter treats
        ' as "not shown" by setting mintFlag to 0.
        strData = Split(mXml画面定義.Xmlタイトル, ",")           '印字条件名称
        sub各項目定義変換処理(strData, C_タイトル)          '各項目定義変換処理

        strData = Split(mXml画面定義.Xml店舗, ",")               '店舗
        sub各項目定義変換処理(strData, C_店舗)             '各項目定義変換処理

        strData = Split(mXml画面定義.Xml部門, ",")               '部門
        sub各項目定義変換処理(strData, C_部門)             '各項目定義変換処理

        strData = Split(mXml画面定義.Xmlメーカー, ",")           'メーカー
        sub各項目定義変換処理(strData, C_メーカー)             '各項目定義変換処理

        strData = Split(mXml画面定義.Xmlクラス, ",")             'クラス
        sub各項目定義変換処理(strData, C_クラス)             '各項目定義変換処理

        strData = Split(mXml画面定義.Xml登録日付, ",")           '登録日付
        sub各項目定義変換処理(strData, C_登録日付)       '各項目定義変換処理

        strData = Split(mXml画面定義.Xml棚番号, ",")             '棚番号
        sub各項目定義変換処理(strData, C_棚番号)           '各項目定義変換処理

        strData = Split(mXml画面定義.Xml商品名, ",")             '商品名
        sub各項目定義変換処理(strData, C_商品名)          '各項目定義変換処理

        ' For 商品番号, 価格 and レポート an empty field skips conversion altogether, so those entries keep
        ' whatever values they already held instead of being set to flag 0.
        If mXml画面定義.Xml商品番号 = vbNullString Then
        Else
            strData = Split(mXml画面定義.Xml商品番号, ",")           '商品番号
            sub各項目定義変換処理(strData, C_商品番号)          '各項目定義変換処理
        End If

        If mXml画面定義.Xml価格 = vbNullString Then
        Else
            strData = Split(mXml画面定義.Xml価格, ",")             '価格
            sub各項目定義変換処理(strData, C_価格)            '各項目定義変換処理
        End If

        ' The search-method field uses the radio-button layout rather than the item layout.
        strData = Split(mXml画面定義.Xml検索方法, ",")
        subラジオボタン定義変換処理(strData, C_検索方法)             '検索方法

        '↓追加（Ver.2 2009/09/15)
        If mXml画面定義.Xmlレポート = vbNullString Then
        Else
            strData = Split(mXml画面定義.Xmlレポート, ",")           'ファンクション
            sub各項目定義変換処理(strData, C_レポート)          '各項目定義変換処理
        End If
        '↑

        If mXml画面定義.Xml仕入先 = vbNullString Then
            ' An empty supplier field sets mintSiire_Type to 0 and leaves the supplier entry in
            ' gudt項目Data unchanged.
            mintSiire_Type = 0
        Else
            strData = Split(mXml画面定義.Xml仕入先, ",")             'ファンクション
            sub各項目定義変換処理(strData, C_仕入先)          '各項目定義変換処理
        End If
    End Sub

    '----------------------------------------------------------------------
    '　機能：文字列を配列に変換する処理（ラジオボタン用）
    '　引数：ByVal strData() As String
    '　　　：ByVal intItem As Integer
    '　戻値：なし
    '----------------------------------------------------------------------
    Private Sub subラジオボタン定義変換処理(ByVal strData() As String, ByVal intItem As Integer)
        ' Needs at least 19 elements. Index 0 is ignored, 1 is the flag and 2 the group box name,
        ' then four (flag, caption, button name) triples fill 3 to 14, and X, Y, width and height
        ' fill 15 to 18.
        If strData.Length > 1 Then
            gudtラジオボタン項目Data(intItem).mintFlag = CInt(strData(1))        '項目指定
            gudtラジオボタン項目Data(intItem).mstrGbxNm = strData(2)             'グループボックス名
            gudtラジオボタン項目Data(intItem).mintRbnFlag1 = CInt(strData(3))    'ラジオボタン(1)表示
            gudtラジオボタン項目Data(intItem).mstrSumNm1 = strData(4)            '項目名称(1)
            gudtラジオボタン項目Data(intItem).mstrRbnNm1 = strData(5)            'ラジオボタン名(1)
            gudtラジオボタン項目Data(intItem).mintRbnFlag2 = CInt(strData(6))    'ラジオボタン(2)表示
            gudtラジオボタン項目Data(intItem).mstrSumNm2 = strData(7)            '項目名称(2)
            gudtラジオボタン項目Data(intItem).mstrRbnNm2 = strData(8)            'ラジオボタン名(2)
            gudtラジオボタン項目Data(intItem).mintRbnFlag3 = CInt(strData(9))    'ラジオボタン(3)表示
            gudtラジオボタン項目Data(intItem).mstrSumNm3 = strData(10)           '項目名称(3)
            gudtラジオボタン項目Data(intItem).mstrRbnNm3 = strData(11)           'ラジオボタン名(3)
            gudtラジオボタン項目Data(intItem).mintRbnFlag4 = CInt(strData(12))   'ラジオボタン(4)表示
            gudtラジオボタン項目Data(intItem).mstrSumNm4 = strData(13)           '項目名称(4)
            gudtラジオボタン項目Data(intItem).mstrRbnNm4 = strData(14)           'ラジオボタン名(4)
            gudtラジオボタン項目Data(intItem).mintLocationX = CInt(strData(15))  '座標(X)
            gudtラジオボタン項目Data(intItem).mintLocationY = CInt(strData(16))  '座標(Y)
            gudtラジオボタン項目Data(intItem).mintSizeWidth = CInt(strData(17))  'サイズ(横幅)
            gudtラジオボタン項目Data(intItem).mintSizeHeight = CInt(strData(18)) 'サイズ(高さ)
        Else
            ' A field with no commas, including an empty one, marks the group as not shown.
            gudtラジオボタン項目Data(intItem).mintFlag = 0
        End If
    End Sub

    '----------------------------------------------------------------------
    '　機能：文字列を配列に変換する処理
    '　引数：ByVal strData() As String
    '　　　：ByVal intItem As Integer
    '　戻値：なし
    '----------------------------------------------------------------------
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intItem As Integer)

        ' Needs at least 19 elements, with index 0 ignored: for "x,店舗,1,…" the name is 店舗 and the
        ' flag is 1. Any numeric slot that is blank or non-numeric makes CInt or CLng throw.
        If strData.Length > 1 Then
            gudt項目Data(intItem).mstrName = strData(1)                '項目名称
            gudt項目Data(intItem).mintFlag = CInt(strData(2))          '項目指定
            gudt項目Data(intItem).mintKey = CInt(strData(3))           '項目指定
            gudt項目Data(intItem).mintPosX = CInt(strData(4))          '座標(X)
            gudt項目Data(intItem).mintPosY = CInt(strData(5))          '座標(Y)
            gudt項目Data(intItem).mintIndex = CInt(strData(6))         '並び順
            gudt項目Data(intItem).mintTabStop = CInt(strData(7))       'ストップ
            gudt項目Data(intItem).mintHome = CInt(strData(8))          'プレース
            gudt項目Data(intItem).mintOrder = CInt(strData(9))         '出力順
            gudt項目Data(intItem).mintNoteFlag = CInt(strData(10))     '可変注釈
            gudt項目Data(intItem).mstrNoteContents = strData(11)       '固定注釈
            gudt項目Data(intItem).mintToTxtFlag = CInt(strData(12))    'Yon*Byte
            ' The From and To initial values are read with CLng, so they may go beyond the Integer
            ' range that the other numeric slots allow.
            gudt項目Data(intItem).mlngInitFrom = CLng(strData(13))    'Formの初期表示設定
            gudt項目Data(intItem).mlngInitTo = CLng(strData(14))      'Toの初期表示設定
            gudt項目Data(intItem).mintNnsMaxByte = CInt(strData(15))  'NNSテキスト
            gudt項目Data(intItem).mintCopyFlag = CInt(strData(16))    '複写クリアー
            gudt項目Data(intItem).mstrMemo1 = strData(17)             'メモ1　未使用
            gudt項目Data(intItem).mstrMemo2 = strData(18)             'メモ2　未使用
        Else
            ' Only the flag is reset; the entry's other fields keep their earlier values.
            gudt項目Data(intItem).mintFlag = 0
        End If

    End Sub

End Class

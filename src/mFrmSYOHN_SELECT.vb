' Builds and drives the pick-lists of a product search form: store, department, maker, class and
' supplier masters are read once into shared global DataTables, optionally re-ordered by name,
' then bound to From/To combo boxes. Input fields show a help memo taken from gudt項目Data through
' the index stored in each text box's Tag. When a combo drops down it is widened leftward over its
' code text box and the saved bounds are restored on close or selection. A committed selection
' writes the row's code into the matching text box and its name into the name label, then moves
' focus on. The public m-prefixed fields carry the caller's settings in and the selected products
' out.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmSYOHN_SELECT

    Public mintInKaisya As Integer
    Public mintInTENPO As Integer
    Public mblnMultiSelect As Boolean
    ''' <summary>
    ''' Store-lock flag; the trailing comment marks 1 as locked.
    ''' </summary>
    Public mintSyohnTenpoLock As Integer    '店舗ロック１＝ロック有
    Private mTxtBox As NnsTextBox.NnsTextBox
    Public mblnOutFlag As Boolean
    ''' <summary>
    ''' Selected products handed back to the caller; mintOutSYOHN_Max holds its upper bound.
    ''' </summary>
    Public mudtOutSYOHN() As OUTData
    Public mintOutSYOHN_Max As Integer
    Private mstrSQL As String
    Private mstrSQL_Main As String
    Private mstrSQL_Where As String
    Private mstrSQL_Order As String
    Private mintBumon_From As Integer
    Private mintBumon_To As Integer
    Private mintMaker_From As Integer
    Private mintMaker_To As Integer
    Private mintClass_From As Integer
    Private mintClass_To As Integer
    Private mintDate_From As Integer
    Private mintDate_To As Integer
    Private mintTana_From As Integer
    Private mintTana_To As Integer
    Private mintReport_From As Integer
    Private mintReport_To As Integer
    Private mintSysDate As Integer
    Private mstrBumon As String
    Private mstrMaker As String
    Private mstrClass As String
    Private mstrBumonNm As String
    Private mstrMakerNm As String
    Private mstrClassNm As String

    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F全選択 As Integer = 5
    Private Const F全解除 As Integer = 6
    Private Const F全対外 As Integer = 8
    Private Const F全対象 As Integer = 7
    Private Const F検索 As Integer = 11
    Private Const F選択 As Integer = 12

    Private Const mstrPGMID As String = "FrmSYOHN_SELECT"

    ''' <summary>
    ''' Indexes into gudt項目Data, one per search item; subコンボボックスデータ設定 checks the store, department,
    ''' maker, class and supplier entries to decide which masters to load.
    ''' </summary>
    Private Const C_タイトル As Integer = 0
    Private Const C_店舗 As Integer = 1
    Private Const C_部門 As Integer = 2
    Private Const C_メーカー As Integer = 3
    Private Const C_クラス As Integer = 4
    Private Const C_登録日付 As Integer = 5
    Private Const C_棚番号 As Integer = 6
    Private Const C_商品名 As Integer = 7
    Private Const C_商品番号 As Integer = 8
    Private Const C_レポート As Integer = 10
    Private Const C_仕入先 As Integer = 11
    Private Const C_価格 As Integer = 9
    Private Const C_検索方法 As Integer = 1
    ''' <summary>
    ''' Value of gudt項目Data(n).mintFlag meaning the item is shown and used.
    ''' </summary>
    Public Const C_有効 As Integer = 1
    Public Const C_無効 As Integer = 0

    Private mstrXml画面定義_File As String

    ' 共通変数
    Dim intSaveClassLeft As Integer                         '2009/03/27
    ''' <summary>
    ''' Bounds saved by a DropDown handler and restored by the matching close or commit handler; the
    ''' From and To combos of one kind share a single pair, which works because only one list is
    ''' open at a time.
    ''' </summary>
    Dim intSaveClassWidth As Integer                       '2009/03/27
    Dim intSaveMakerLeft As Integer                       '2009/03/27
    Dim intSaveMakerWidth As Integer                       '2009/03/27
    Dim intSaveSiireLeft As Integer                       '2009/03/27
    Dim intSaveSiireWidth As Integer                       '2009/03/27
    Dim intSaveTenpoLeft As Integer                       '2009/03/27
    Dim intSaveTenpoWidth As Integer                       '2009/03/27

    ' サイズ設定 start --------------------
    Private Const C_Left_FrTx As Integer = 120               'テキスト（開始）幅
    ''' <summary>
    ''' With the text box at 120, a combo at 212 and its name label at 232, a From combo is 20 wide
    ''' and widens on drop-down to 212 - 120 + 20 = 112, covering 120 to 232.
    ''' </summary>
    Private Const C_Left_FrCm As Integer = 212               'コンボボックス（開始）幅
    Private Const C_Left_FrNm As Integer = 232               '名称（開始）幅
    Private Const C_Left_Kara As Integer = 406               '「から」幅
    Private Const C_Left_ToTx As Integer = 428               'テキスト（終了）幅
    Private Const C_Left_ToCm As Integer = 520               'コンボボックス（終了）幅
    Private Const C_Left_ToNm As Integer = 540               '名称（終了）幅
    Private Const C_Left_Made As Integer = 713               '「まで」幅
    ' サイズ設定 end --------------------

    ' サイズ設定 start --------------------
    Private Const C_Top_Note As Integer = 22
    Dim intStartLine As Integer
    Dim intEndLine As Integer
    ' サイズ設定 end --------------------

    Dim intSaveBumonLeft As Integer
    Dim intSaveBumonWidth As Integer

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl商品番号Memo As System.Windows.Forms.Label
    Friend WithEvents pnl価格 As System.Windows.Forms.Panel
    Friend WithEvents txt価格T As NnsTextBox.NnsTextBox
    Friend WithEvents txt価格F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl売単価から As System.Windows.Forms.Label
    Friend WithEvents txtレポートT As NnsTextBox.NnsTextBox
    Friend WithEvents txtレポートF As NnsTextBox.NnsTextBox
    Friend WithEvents lblレポートから As System.Windows.Forms.Label
    Friend WithEvents lblレポート As System.Windows.Forms.Label
    Friend WithEvents lblDummy As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn対象外 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn対象 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSiire_CD As NnsTextBox.NnsTextBox
    Private WithEvents cbo仕入 As System.Windows.Forms.ComboBox
    Private WithEvents lblSiire As System.Windows.Forms.Label
    Friend WithEvents CD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SyohnNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bumon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Maker As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Classe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dkin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEIKA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UKIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents URITAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MIX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DKINS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UKINS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DKINZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UKINZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SEL As System.Windows.Forms.DataGridViewCheckBoxColumn

    ' 店名の読み込み

    Public Sub subGetTenpoNM()
        ' Loads the store master into gdtbTenpo only once, because the column check makes every
        ' later call return at once.
        Dim pcls As New clsTENPO.mclsTENPO
        Dim prmKey(0) As DataColumn

        With gdtbTenpo
            ' Columns already present means the table was built and filled by an earlier call, so
            ' nothing is reloaded.
            If .Columns.Count <> 0 Then Return

            ' CD is the primary key, so rows can be found by code and duplicate codes are
            ' rejected.
            prmKey(0) = .Columns.Add("CD", GetType(Integer))
            .PrimaryKey = prmKey
            .Columns.Add("NM", GetType(String))
        End With

        With pcls
            ' Only the configured company's stores are requested.
            .mintKAISYA = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With

    End Sub


    ''' <summary>
    ''' Shared GotFocus handler for input boxes: selects all text so typing replaces it, then shows
    ''' the item's help memo.
    ''' </summary>
    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ---- テキストボックスがフォーカスを受けた時、文字列選択 start ---------------

        Dim conTextBox As TextBox = DirectCast(sender, TextBox)

        conTextBox.SelectAll()

        ' ---- テキストボックスがフォーカスを受けた時、文字列選択 end -----------------

        ' ---- メモ設定 start ----------------------------------
        Dim Control_Num As Integer = CInt(conTextBox.Tag)

        subメモ設定(Control_Num)
        ' ---- メモ設定 end ------------------------------------
    End Sub


    ''' <summary>
    ''' Clears the memo shown by subTextBox_GotFocus and records the form's ActiveControl at the
    ''' moment of leaving in mconCONTROL.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ---- メモ削除 start ----------------------------------
        Me.lblMemo1.Text = ""

        Me.mconCONTROL = Me.ActiveControl
        ' ---- メモ削除 end ------------------------------------
    End Sub

    Private Sub subメモ設定(ByVal intTag As Integer)
        ' ---- メモ設定 start ----------------------------------

        Me.lblMemo1.Text = gudt項目Data(intTag).mstrMemo1
        ' ---- メモ設定 end ------------------------------------
    End Sub

    ''' <summary>
    ''' Same build-once pattern as subGetTenpoNM, for the department master in gdtbBumon.
    ''' </summary>
    Private Sub subGetBumonNM()
        Dim pcls As New clsBUMON.mclsBUMON
        Dim prmKey(0) As DataColumn

        With gdtbBumon
            If .Columns.Count <> 0 Then Exit Sub
            prmKey(0) = .Columns.Add("CD", GetType(Integer))
            .PrimaryKey = prmKey
            .Columns.Add("NM", GetType(String))
        End With

        ''2009/03/18
        With pcls
            .mintKaisya = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbBumon)
        End With

    End Sub

    ''' <summary>
    ''' Same build-once pattern, for the maker master in gdtbMaker.
    ''' </summary>
    Private Sub subGetMakerNM()
        Dim pcls As New clsMAKER.mclsMAKER
        Dim prmKey(0) As DataColumn

        With gdtbMaker
            If .Columns.Count <> 0 Then Return
            prmKey(0) = .Columns.Add("CD", GetType(Integer))
            .PrimaryKey = prmKey
            .Columns.Add("NM", GetType(String))
        End With
        ''2009/03/18
        With pcls

            .mintKaisya = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbMaker)
        End With

    End Sub

    ''' <summary>
    ''' Same build-once pattern, for the class master in gdtbClass.
    ''' </summary>
    Private Sub subGetClassNM()
        Dim pcls As New clsCLASS.mclsCLASS
        Dim prmKey(0) As DataColumn

        With gdtbClass
            If .Columns.Count <> 0 Then Return

            prmKey(0) = .Columns.Add("CD", GetType(Integer))
            .PrimaryKey = prmKey
            .Columns.Add("NM", GetType(String))
        End With

        ''2009/03/18
        With pcls
            .mintKaisya = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbClass)
        End With

    End Sub


    ''' <summary>
    ''' Same build-once pattern, for the supplier master in gdtbSiire.
    ''' </summary>
    Private Sub subGetsiireNM()
        Dim pcls As New clsSIIRE.mclsSIIRE
        Dim prmKey(0) As DataColumn

        With gdtbSiire
            If .Columns.Count <> 0 Then Return

            prmKey(0) = .Columns.Add("CD", GetType(Integer))
            .PrimaryKey = prmKey
            .Columns.Add("NM", GetType(String))
        End With

        ''2009/03/18
        With pcls
            .mintKAISYA = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbSiire)
        End With

    End Sub

    ''' <summary>
    ''' Binds both class combos to gdtbClass showing the NM column; must run after any name sort so
    ''' the combos get the replacement table.
    ''' </summary>
    Private Sub subCboクラスFT_Set()
        With cboクラスF
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With

        With cboクラスT
            ' Without a separate BindingContext both combos would share one position, and picking
            ' a From class would also move the To combo.
            .BindingContext = New BindingContext        'Fromと別の位置を持たせる
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With
    End Sub


#Region "クラスFrom"

    ''' <summary>
    ''' Saves the current bounds, then stretches the combo left to the text box's left edge while
    ''' keeping its right edge, so the open list is wide enough to read names.
    ''' </summary>
    Private Sub cboクラスF_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスF.DropDown

        With cboクラスF
            intSaveClassLeft = .Left
            intSaveClassWidth = .Width
            ' ドロップダウンの都合上、表示位置とサイズを調整する
            .SetBounds(txtクラスF.Left, .Top, intSaveClassLeft - txtクラスF.Left + .Size.Width, .Height)

            ' ビジュアル上の修正
            .MaxDropDownItems = 10
        End With

    End Sub


    ''' <summary>
    ''' Restores the bounds saved on drop-down and moves focus to the control after the text box.
    ''' </summary>
    Private Sub cboクラスF_DropDownClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスF.DropDownClosed

        With cboクラスF
            .SetBounds(intSaveClassLeft, .Top, intSaveClassWidth, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(txtクラスF, True, True, True, True)

    End Sub


    Private Sub cboクラスF_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスF.SelectionChangeCommitted

        ' Looks the row up by list position, so it relies on gdtbClass rows being in display order
        ' and on an item being selected (SelectedIndex is -1 when none is).
        With gdtbClass.Rows(cboクラスF.SelectedIndex)

            ' ドロップダウンの都合上、表示位置とサイズを調整する
            With cboクラスF
                .SetBounds(intSaveClassLeft, .Top, intSaveClassWidth, .Height)
                .Refresh()
            End With

            ' "####0" prints at least one digit without padding: code 7 gives "7", 0 gives "0".
            txtクラスF.Text = Format(CLng(.Item("CD")), "####0")
            lblクラス名F.Text = .Item("NM").ToString

            ' フォーカス移動
            Me.SelectNextControl(txtクラスF, True, True, True, True)

        End With

    End Sub

#End Region


    ''' <summary>
    ''' To-side twin of cboクラスF_DropDown; it writes the same saved-bounds fields.
    ''' </summary>
    Private Sub cboクラスT_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスT.DropDown

        With cboクラスT
            intSaveClassLeft = .Left
            intSaveClassWidth = .Width
            ' ドロップダウンの都合上、表示位置とサイズを調整する
            .SetBounds(txtクラスT.Left, .Top, intSaveClassLeft - txtクラスT.Left + .Size.Width, .Height)

            ' ビジュアル上の修正
            .MaxDropDownItems = 10
        End With

    End Sub


    Private Sub cboクラスT_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスT.DropDownClosed
        With cboクラスT
            .SetBounds(intSaveClassLeft, .Top, intSaveClassWidth, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(txtクラスT, True, True, True, True)

    End Sub


    ''' <summary>
    ''' To-side twin of the From commit handler; it converts the code with CInt where the From side
    ''' uses CLng, so a code beyond Integer range would overflow here.
    ''' </summary>
    Private Sub cboクラスT_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスT.SelectionChangeCommitted

        With gdtbClass.Rows(cboクラスT.SelectedIndex)

            ' ドロップダウンの都合上、表示位置とサイズを調整する
            With cboクラスT
                .SetBounds(intSaveClassLeft, .Top, intSaveClassWidth, .Height)
                .Refresh()
            End With

            txtクラスT.Text = Format(CInt(.Item("CD")), "####0")
            lblクラス名T.Text = .Item("NM").ToString

            ' フォーカス移動
            Me.SelectNextControl(txtクラスT, True, True, True, True)

        End With

    End Sub


    ''' <summary>
    ''' Sets up only the combos whose item flag is C_有効; for each, the order is load master, sort by
    ''' name if the sort setting is 1, then bind, so the binding sees the sorted table.
    ''' </summary>
    Public Sub subコンボボックスデータ設定()
#Region "店舗"
        If gudt項目Data(C_店舗).mintFlag = C_有効 Then
            ' 店名マスタの読み込み
            subGetTenpoNM()
            If gintDispSort_03 = 1 Then
                '名称順
                SubCboBox_Sort(gdtbTenpo)
            End If
            subCbo店舗_Set()
        End If
#End Region

#Region "部門"
        If gudt項目Data(C_部門).mintFlag = C_有効 Then
            ' 部門の検索
            subGetBumonNM()
            If gintDispSort_05 = 1 Then
                '名称順
                SubCboBox_Sort(gdtbBumon)
            End If
            subCbo部門FT_Set()
        End If
#End Region

#Region "メーカー"
        If gudt項目Data(C_メーカー).mintFlag = C_有効 Then
            ' メーカーの検索
            subGetMakerNM()
            If gintDispSort_09 = 1 Then
                '名称順
                SubCboBox_Sort(gdtbMaker)
            End If
            subCboメーカーFT_Set()
        End If
#End Region

#Region "クラス"
        If gudt項目Data(C_クラス).mintFlag = C_有効 Then
            ' クラスの検索
            subGetClassNM()
            If gintDispSort_23 = 1 Then
                '名称順
                SubCboBox_Sort(gdtbClass)
            End If
            subCboクラスFT_Set()
        End If
#End Region

#Region "仕入れ"
        If gudt項目Data(C_仕入先).mintFlag = C_有効 Then
            ' 仕入先の検索
            subGetsiireNM()
            If gintDispSort_08 = 1 Then
                '名称順
                SubCboBox_Sort(gdtbSiire)
            End If
            subCbo仕入FT_Set()
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Copies rows into a clone in NM order through the default view, then clears the original and
    ''' hands back the copy through ByRef. Example: rows (1,"B"),(2,"A") become (2,"A"),(1,"B"), so
    ''' list position 0 is code 2. Anything still bound to the old table sees it empty.
    ''' </summary>
    Private Sub SubCboBox_Sort(ByRef dtbtable As DataTable)
        Dim Sort_Condition As String = " NM "
        Dim DataViewwk As DataView
        Dim dtbwk As DataTable

        DataViewwk = dtbtable.DefaultView
        dtbwk = dtbtable.Clone

        ' Sorting the view leaves the stored rows in place; only the loop's ImportRow fixes the
        ' new order in the clone.
        DataViewwk.Sort = Sort_Condition

        Dim myView As DataRowView
        For Each myView In DataViewwk
            dtbwk.ImportRow(myView.Row)
        Next

        dtbtable.Clear()
        dtbtable = dtbwk

    End Sub
    ''' <summary>
    ''' Binds both maker combos to gdtbMaker, each with its own BindingContext so From and To move
    ''' independently.
    ''' </summary>
    Private Sub subCboメーカーFT_Set()
        With cboメーカーF
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With

        With cboメーカーT
            .BindingContext = New BindingContext        'Fromと別の位置を持たせる
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With
    End Sub


#Region "メーカーFrom"

    ''' <summary>
    ''' Widens the maker From combo leftward to its text box, as the class combos do.
    ''' </summary>
    Private Sub cboメーカーF_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーF.DropDown

        With cboメーカーF
            intSaveMakerLeft = .Left
            intSaveMakerWidth = .Width
            ' ドロップダウンの都合上、表示位置とサイズを調整する
            .SetBounds(txtメーカーF.Left, .Top, intSaveMakerLeft - txtメーカーF.Left + .Size.Width, .Height)

            ' ビジュアル上の修正
            .MaxDropDownItems = 10
        End With

    End Sub


    ''' <summary>
    ''' Restores the maker From combo's saved bounds and moves focus on.
    ''' </summary>
    Private Sub cboメーカーF_DropDownClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーF.DropDownClosed
        With cboメーカーF
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerWidth, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(txtメーカーF, True, True, True, True)

    End Sub


    ''' <summary>
    ''' Fills the maker From code and name from the row at the selected position; needs gdtbMaker
    ''' rows in list order.
    ''' </summary>
    Private Sub cboメーカーF_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーF.SelectionChangeCommitted

        With gdtbMaker.Rows(cboメーカーF.SelectedIndex)

            ' ドロップダウンの都合上、表示位置とサイズを調整する
            With cboメーカーF
                .SetBounds(intSaveMakerLeft, .Top, intSaveMakerWidth, .Height)
                .Refresh()
            End With

            txtメーカーF.Text = Format(CLng(.Item("CD")), "####0")
            lblメーカー名F.Text = .Item("NM").ToString

            ' フォーカス移動
            Me.SelectNextControl(txtメーカーF, True, True, True, True)
        End With

    End Sub

#End Region

#Region "メーカーTo"

    ''' <summary>
    ''' Maker To version of the widening; it uses .Width where the From side uses .Size.Width, which
    ''' give the same value.
    ''' </summary>
    Private Sub cboメーカーT_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーT.DropDown

        With cboメーカーT
            intSaveMakerLeft = .Left
            intSaveMakerWidth = .Width
            ' ドロップダウンの都合上、表示位置とサイズを調整する
            .SetBounds(txtメーカーT.Left, .Top, intSaveMakerLeft - txtメーカーT.Left + .Width, .Height)

            ' ビジュアル上の修正
            .MaxDropDownItems = 10
        End With

    End Sub


    ''' <summary>
    ''' Restores the maker To combo's saved bounds and moves focus on.
    ''' </summary>
    Private Sub cboメーカーT_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーT.DropDownClosed
        With cboメーカーT
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerWidth, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(txtメーカーT, True, True, True, True)

    End Sub


    ''' <summary>
    ''' Maker To commit; like the class To side, it converts the code with CInt.
    ''' </summary>
    Private Sub cboメーカーT_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーT.SelectionChangeCommitted

        With gdtbMaker.Rows(cboメーカーT.SelectedIndex)

            ' ドロップダウンの都合上、表示位置とサイズを調整する
            With cboメーカーT
                .SetBounds(intSaveMakerLeft, .Top, intSaveMakerWidth, .Height)
                .Refresh()
            End With

            txtメーカーT.Text = Format(CInt(.Item("CD")), "####0")
            lblメーカー名T.Text = .Item("NM").ToString

            ' フォーカス移動
            Me.SelectNextControl(txtメーカーT, True, True, True, True)
        End With

    End Sub

#End Region

    ''' <summary>
    ''' The supplier has a single combo, so it keeps the default binding context.
    ''' </summary>
    Private Sub subCbo仕入FT_Set()
        With cbo仕入
            .DataSource = gdtbSiire
            .DisplayMember = "NM"
        End With
    End Sub

#Region "仕入"
    ''' <summary>
    ''' Widens the supplier combo leftward to the supplier label rather than to a text box, keeping
    ''' its right edge fixed.
    ''' </summary>
    Private Sub cbo仕入_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入.DropDown

        With cbo仕入
            intSaveSiireLeft = .Left
            intSaveSiireWidth = .Width
            ' ドロップダウンの都合上、表示位置とサイズを調整する
            .SetBounds(lblSiire.Left, .Top, intSaveSiireLeft - lblSiire.Left + .Width, .Height)

            ' ビジュアル上の修正
            .MaxDropDownItems = 10
        End With

    End Sub

#End Region
End Class

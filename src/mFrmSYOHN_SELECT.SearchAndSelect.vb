' Lets the user filter the SYOHN table by range boxes on the form, count the matches, load them
' into dgvBody and hand the chosen rows back through mudtOutSYOHN. subSearch_Syori builds
' mstrSQL_Where, joins it to mstrSQL_Main and runs GetSearchCount with the same WHERE before any
' rows are fetched. fcGet_Exec then runs mstrSQL through gobjSYOHN, adjusts tax-exempt prices in
' mDBTable and binds it to the grid. subOutData_Set reads only the bound grid, so it is meaningful
' only after a successful fetch. mblnMultiSelect decides between a checkbox column with a
' variable-length result and one selected row that closes the form.
Imports System.Data.OracleClient
Partial Public Class mFrmSYOHN_SELECT
#Region "抽出処理"
    ''' <summary>
    ''' Each empty range box gets a full-range default, written back into the box itself, so the
    ''' user sees it and the numeric reads below get text. For example, an empty 部門 pair becomes 0
    ''' and 9999 and adds "A.BUMON BETWEEN 0 AND 9999", which matches every department.
    ''' </summary>
    Private Sub subSearch_Syori()
        Dim strError As String
        Dim lngUkinFrom As Long
        Dim lngUkinTo As Long
        Dim lngTeikaFrom As Long
        Dim lngTeikaTo As Long
        Dim strPrice As String
        'ＳＱＬ文作成処理
        mstrSQL = Nothing
        '部門初期処理
        If txt部門F.Text = Nothing Then txt部門F.Text = "0"
        If txt部門T.Text = Nothing Then txt部門T.Text = "9999"
        'メーカー初期処理
        If txtメーカーF.Text = Nothing Then txtメーカーF.Text = "0"
        If txtメーカーT.Text = Nothing Then txtメーカーT.Text = "999999999"
        'クラス初期処理
        If txtクラスF.Text = Nothing Then txtクラスF.Text = "0"
        If txtクラスT.Text = Nothing Then txtクラスT.Text = "9999"
        '登録日初期処理
        If txt登録日付F.Text = Nothing Then txt登録日付F.Text = "0000/00/00"
        If txt登録日付T.Text = Nothing Then txt登録日付T.Text = "9999/99/99"
        '棚番号(追加）
        If txt棚番号F.Text = Nothing Then txt棚番号F.Text = "0"
        If txt棚番号T.Text = Nothing Then txt棚番号T.Text = "99999999"
        'メインＳＱＬ作成
        mstrSQL_Where = " WHERE  A.KAISYA = " & mintInKaisya
        ' 部門, メーカー and クラス are read with Val, as their boxes' LostFocus reads them. For the
        ' other boxes CInt throws on non-numeric text, and no handler exists in this method.
        Dim intBumonFrom As Integer = CInt(Val(txt部門F.Text))
        Dim intBumonTo As Integer = CInt(Val(txt部門T.Text))
        Dim intMakerFrom As Integer = CInt(Val(txtメーカーF.Text))
        Dim intMakerTo As Integer = CInt(Val(txtメーカーT.Text))
        Dim intClassFrom As Integer = CInt(Val(txtクラスF.Text))
        Dim intClassTo As Integer = CInt(Val(txtクラスT.Text))
        Dim intDateFrom As Integer = CInt(Replace(txt登録日付F.Text, "/", ""))
        Dim intDateTo As Integer = CInt(Replace(txt登録日付T.Text, "/", ""))
        Dim intRackFrom As Integer = CInt(txt棚番号F.Text)
        Dim intRackTo As Integer = CInt(txt棚番号T.Text)

        ' The store is read with Val, so an empty store box gives TENPO = 0.
        mstrSQL_Where = mstrSQL_Where & "  AND  A.TENPO  = " & CInt(Val(txt店舗.Text))
        mstrSQL_Where = mstrSQL_Where & "  AND  A.BUMON   BETWEEN " & intBumonFrom & " AND " & intBumonTo
        mstrSQL_Where = mstrSQL_Where & "  AND  A.MAKER   BETWEEN " & intMakerFrom & " AND " & intMakerTo
        mstrSQL_Where = mstrSQL_Where & "  AND  A.CLASS   BETWEEN " & intClassFrom & " AND " & intClassTo
        mstrSQL_Where = mstrSQL_Where & "  AND  A.SETDATE BETWEEN " & intDateFrom & " AND " & intDateTo
        mstrSQL_Where = mstrSQL_Where & "  AND  A.TANABAN BETWEEN " & intRackFrom & " AND " & intRackTo

        '価格ＳＱＬ作成
        If pnl価格.Visible = True Then
            ' Thousands separators are stripped before CLng, so "1,200" is read as 1200.
            lngUkinFrom = CLng(txt価格F.Text.Replace(",", ""))
            lngUkinTo = CLng(txt価格T.Text.Replace(",", ""))

            ' These hold the configured initial price range; a range equal to it adds no
            ' condition, so an untouched pair does not filter.
            lngTeikaFrom = gudt項目Data(C_価格).mlngInitFrom
            lngTeikaTo = gudt項目Data(C_価格).mlngInitTo

            ' 定価 compares the TEIKA column; otherwise UKINS is used.
            strPrice = IIf(rbn定価.Checked = True, "A.TEIKA", "A.UKINS").ToString


            ' Only From visible gives an exact match. With both visible, equal bounds give an
            ' exact match, and a range different from the initial one gives BETWEEN: entering 100
            ' and 500 adds "A.UKINS BETWEEN 100 AND 500". With From hidden, no price condition is
            ' added.
            If txt価格F.Visible = True And txt価格T.Visible = False Then
                mstrSQL_Where = mstrSQL_Where & "  AND " & strPrice & " = " & lngUkinFrom.ToString
            ElseIf txt価格F.Visible = True And txt価格T.Visible = True Then
                If lngUkinFrom = lngUkinTo Then
                    mstrSQL_Where = mstrSQL_Where & " AND " & strPrice & "= " & lngUkinFrom.ToString   '最初からの単一価格
                ElseIf lngUkinFrom <> lngTeikaFrom Or lngUkinTo <> lngTeikaTo Then  '初期値と異なる場合
                    mstrSQL_Where = mstrSQL_Where & " AND " & strPrice & " BETWEEN " & lngUkinFrom.ToString & " AND " & lngUkinTo.ToString
                End If
            End If
        End If
        '商品名称ＳＱＬ作成
        If txt商品名.Text <> Nothing Then
            ' Single quotes are doubled so the name stays one SQL literal: O'Neil becomes
            ' 'O''Neil%' for a prefix match, or '%O''Neil%' for a match anywhere in the name.
            mstrSQL_Where = mstrSQL_Where & "  AND  A.NM LIKE "
            If rbn前方一致.Checked = True Then
                mstrSQL_Where = mstrSQL_Where & "'" & txt商品名.Text.Replace("'", "''") & "%'"
            Else
                mstrSQL_Where = mstrSQL_Where & "'%" & txt商品名.Text.Replace("'", "''") & "%'"
            End If
        End If
        '商品番号ＳＱＬ作成
        If CLng(txt商品番号.Text) = 0 Or txt商品番号.Visible = False Then
        Else
            ' The product number is matched anywhere in CD; 0 or a hidden box adds nothing.
            mstrSQL_Where = mstrSQL_Where & "  AND  A.CD LIKE '%" & txt商品番号.Text & "%'"
        End If
        'レポートＳＱＬ作成
        If gudt項目Data(C_レポート).mintFlag = I入力チェックフラグ.I未入力は不可 Then
            ' When the To box is required the pair is a range; otherwise only From is used, as an
            ' exact match.
            If gudt項目Data(C_レポート).mintToTxtFlag = I入力チェックフラグ.I未入力は不可 Then
                ' The default 0 to 9999 range adds no condition.
                If CInt(txtレポートF.Text) = 0 And CInt(txtレポートT.Text) = 9999 Then
                Else
                    mstrSQL_Where = mstrSQL_Where & "  AND  A.REPOT BETWEEN " & CInt(txtレポートF.Text) & " AND " & CInt(txtレポートT.Text)
                End If
            Else
                ' A From value of 0 means no report condition.
                If CInt(txtレポートF.Text) <> 0 Then
                    mstrSQL_Where = mstrSQL_Where & "  AND  A.REPOT = " & CInt(txtレポートF.Text)
                End If
            End If
        End If
        '対象外
        If rbn対象外.Checked = True Then _
            mstrSQL_Where = mstrSQL_Where & "  AND  A.DELDATE = 0 "

        ' The supplier code is kept in the field; 0 means every supplier.
        mintSiire_CD = CInt(txtSiire_CD.Text)
        If mintSiire_CD <> 0 Then
            mstrSQL_Where = mstrSQL_Where & "  AND  A.SIIRE = " & mintSiire_CD
        End If

        ' mstrSQL_Main must select from SYOHN under the alias A, since every condition refers to
        ' A.
        mstrSQL = mstrSQL_Main & mstrSQL_Where

        mstrSQL = mstrSQL & "ORDER BY A.CD"

        '抽出中の表示
        With CntFP
            ' The progress bar goes 10, then 40, then back to 0 as the search proceeds.
            .mcntFPstrMsg = " 対象データを抽出中・・・"
            .cntsubFP_Disp(5)
            .mcntFPintPbar(0) = 100
            .mcntFPintPbar(1) = 10
            .cntsubFP_Disp(6)
            .Refresh()
        End With
        Me.Cursor = Cursors.WaitCursor
        strError = ""
        ' The count uses the same WHERE as the fetch, so a large result is confirmed before any
        ' rows load. Answering Yes above 500 clears strError and allows the fetch; No keeps the
        ' text and blocks it. A count of 0 or the failure value -1 also blocks it.
        Dim intCount As Integer = GetSearchCount(mstrSQL_Where)

        If intCount > 500 Then
            strError = "該当のデータ数は " & intCount.ToString & "件です。" & vbCrLf & _
                        "件数が多い為、抽出に時間がかかる可能性があります。" & vbCrLf & _
                        "　　　この抽出条件で継続しますか？ "

            If MessageBox.Show(strError, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                strError = ""
            End If
        ElseIf intCount = 0 Then
            strError = "該当のデータはありません。"
            MessageBox.Show(strError, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf intCount < 0 Then
            strError = "データの抽出に失敗しました。"
            MessageBox.Show(strError, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        With CntFP
            .mcntFPintPbar(1) = 40
            .cntsubFP_Disp(6)
            .Refresh()
        End With
        ' This runs after the supplier code was read into the WHERE, so the reset to "0" only
        ' affects the next search.
        If mintSiire_Type = F_複数 Then
            '仕入単一から戻った場合
            mintSiire_Type = F_単一
            txtSiire_CD.Text = "0"
            lblSiire_NM.Text = ""
        End If
        lblSiire.Visible = True
        txtSiire_CD.Visible = True
        lblSiire_NM.Visible = True
        If strError = "" Then
            ' Only a successful fetch switches to the selection state and puts the cursor on the
            ' first cell.
            If fcGet_Exec() = True Then
                subChangeState(F_選択)
                dgvBody.Select()
                dgvBody.Rows(0).Cells(0).Selected = True
            End If
        End If
        With CntFP
            ' Zero, the failure value -1 and a declined fetch clear the status message.
            If intCount > 0 AndAlso strError = "" Then
                .mcntFPstrMsg = " " & intCount.ToString & "件のデータを抽出しました"
            Else
                .mcntFPstrMsg = ""
            End If
            .cntsubFP_Disp(5)
            .mcntFPintPbar(1) = 0
            .cntsubFP_Disp(6)
            .Refresh()
        End With
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "単独イベント処理"
    ''' <summary>
    ''' Closing with mblnOutFlag False tells the caller that nothing was chosen.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mblnOutFlag = False
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        subProc_Cancel()
    End Sub
    ''' <summary>
    ''' This only highlights rows; the SEL checkboxes are set by subProc_全対象.
    ''' </summary>
    Private Sub cmd全選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        subProc_全選択()
    End Sub
    Private Sub cmd全解除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        subProc_全解除()
    End Sub
#End Region
#Region "処理"
    ''' <summary>
    ''' Both modes set the same function-key flags and differ only in whether the grid is shown. F選択
    ''' is enabled only when the grid holds rows. subFkey_Function must run last, because it applies
    ''' the flags set above.
    ''' </summary>
    Private Sub subChangeState(ByVal mode As Integer)
        If mode = F_抽出 Then
            'ボディーを非表示にする
            dgvBody.Visible = False
            'Ｆキーの設定
            'Ｆ１
            Fkey(F終了) = True
            'Ｆ３
            Fkey(F中止) = True
            'Ｆ５
            Fkey(F全選択) = False
            'Ｆ６
            Fkey(F全解除) = False
            If mblnMultiSelect = True Then
                'Ｆ７
                Fkey(F全対象) = True
                'Ｆ８
                Fkey(F全対外) = True
            Else
                'Ｆ７
                Fkey(F全対象) = False
                'Ｆ８
                Fkey(F全対外) = False
            End If
            'Ｆ１１
            Fkey(F検索) = True
            If dgvBody.RowCount > 0 Then
                Fkey(F選択) = True
            Else
                Fkey(F選択) = False
            End If
        Else
            dgvBody.Visible = True
            'Ｆキーの設定
            'Ｆ１
            Fkey(F終了) = True
            'Ｆ３
            Fkey(F中止) = True
            'Ｆ５
            Fkey(F全選択) = False
            'Ｆ６
            Fkey(F全解除) = False
            If mblnMultiSelect = True Then
                'Ｆ７
                Fkey(F全対象) = True
                'Ｆ８
                Fkey(F全対外) = True
            Else
                'Ｆ７
                Fkey(F全対象) = False
                'Ｆ８
                Fkey(F全対外) = False
            End If
            'Ｆ１１
            Fkey(F検索) = True
            If dgvBody.RowCount > 0 Then
                Fkey(F選択) = True
            Else
                Fkey(F選択) = False
            End If
        End If
        subFkey_Function()
    End Sub
    ''' <summary>
    ''' The grid is hidden but its rows are kept, so F選択 stays enabled when rows exist.
    ''' </summary>
    Private Sub subProc_Cancel()
        dgvBody.Visible = False
        subChangeState(F_抽出)
    End Sub

    Private Sub subProc_全選択()
        dgvBody.SelectAll()
    End Sub

    ''' <summary>
    ''' Removes only the row highlight; the SEL checkboxes keep their values.
    ''' </summary>
    Private Sub subProc_全解除()
        Dim intIndex As Integer
        For intIndex = 0 To dgvBody.RowCount - 1 Step 1
            dgvBody.Rows(intIndex).Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Clears the SEL checkbox of every row; subProc_全対象 below sets them all.
    ''' </summary>
    Private Sub subProc_全対外()
        Dim intIndex As Integer
        For intIndex = 0 To dgvBody.RowCount - 1 Step 1
            dgvBody.Rows(intIndex).Cells("SEL").Value = CBool(CF_OFF)
        Next
    End Sub
    Private Sub subProc_全対象()
        Dim intIndex As Integer
        For intIndex = 0 To dgvBody.RowCount - 1 Step 1
            dgvBody.Rows(intIndex).Cells("SEL").Value = CBool(CF_ON)
        Next
    End Sub
    ''' <summary>
    ''' Returns False and leaves the grid unchanged when the SQL fails. On success mDBTable is
    ''' replaced, possibly edited, and bound to dgvBody.
    ''' </summary>
    Private Function fcGet_Exec() As Boolean
        Dim decRowCount As Decimal = 0
        Dim intRowCount As Integer
        Dim dtrWork As DataRow
        fcGet_Exec = False

        Me.Refresh()
        'ＳＱＬが実行できた場合
        If gobjSYOHN.fncSQL_DataTable_EXEC(mstrSQL) = True Then
            mDBTable = gobjSYOHN.mDBTable
            dgvBody.Visible = False

            decRowCount = mDBTable.Rows.Count          '取得件数
            ' The number of rows that fit is (grid height − header height) / row height; with 400,
            ' 20 and 19 that is 20. Up to that many rows need no vertical scrollbar, so the price
            ' columns get 86; more rows get 80 to leave room for the bar.
            intRowCount = CInt((dgvBody.Height - dgvBody.ColumnHeadersHeight) / dgvBody.RowTemplate.Height)
            If decRowCount <= intRowCount Then
                dgvBody.Columns("DKIN").Width = 86     '7→8
                dgvBody.Columns("UKIN").Width = 86
                dgvBody.Columns("TEIKA").Width = 86
            Else
                dgvBody.Columns("DKIN").Width = 80     'スクロールバーを加味し80
                dgvBody.Columns("UKIN").Width = 80
                dgvBody.Columns("TEIKA").Width = 80
            End If

            '追加（再検索時、複数選択で検索後単数選択処理時、一覧が出てしまう件の対応）
            If mblnMultiSelect = False Then
                ' The SEL checkbox column is hidden in single-select mode.
                dgvBody.Columns("SEL").Visible = False
                dgvBody.Columns("BUMON").Width = 60
                dgvBody.Columns("CLASSE").Width = 60
                dgvBody.Columns("URITAX").Width = 48  '単数選択か仕入マスタメンテと呼び出し元によっては価格割引
            End If

            'ここで非課税設定
            For Each dtrWork In mDBTable.Rows
                ' For a tax-exempt row, the row's department is looked up. If its tax flag for the
                ' current mode is X_On, the displayed UKIN is replaced by UKINS. The flag is
                ' SIRTAX when mblnTaxMode is set and URITAX otherwise. DKIN is also replaced by
                ' DKINS unless gintDkin_Tax is 1.
                If CInt(dtrWork.Item("URITAX")) = I_消費税区分.非課税 Then
                    ' The lookup array is rebuilt as a one-element key for each exempt row, so
                    ' each such row costs one department lookup.
                    gobjBUMON.mudtBUMON = New clsBUMON.mclsBUMON.Data(0) {}
                    gobjBUMON.mudtBUMON(0).mintKAISYA = gintIni会社
                    gobjBUMON.mudtBUMON(0).mintCD = CInt(dtrWork.Item("BUMON"))
                    If gobjBUMON.fnc部門_get() Then
                        If mblnTaxMode = True Then  '外税
                            If gobjBUMON.mudtBUMON(0).mintSIRTAX = X_On Then
                                If gintDkin_Tax <> 1 Then  '単価内税なら以外
                                    dtrWork.Item("DKIN") = dtrWork.Item("DKINS")
                                End If
                                dtrWork.Item("UKIN") = dtrWork.Item("UKINS")
                            End If
                        Else  '内税
                            If gobjBUMON.mudtBUMON(0).mintURITAX = X_On Then
                                If gintDkin_Tax <> 1 Then  '単価内税なら以外
                                    dtrWork.Item("DKIN") = dtrWork.Item("DKINS")
                                End If
                                dtrWork.Item("UKIN") = dtrWork.Item("UKINS")
                            End If
                        End If
                    End If
                End If
            Next dtrWork

            ' Binding happens after the edits, so the grid and subOutData_Set see the replaced
            ' prices.
            dgvBody.DataSource = mDBTable
            dgvBody.Focus()
            fcGet_Exec = True
        End If
    End Function
#End Region
#Region "ダブルクリック処理"
    ''' <summary>
    ''' In single-select mode a double-click returns the row and closes the form. In multi-select
    ''' mode it only gathers the checked rows and keeps the form open.
    ''' </summary>
    Private Sub dgvBody_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBody.CellDoubleClick
        subOutData_Set()
        If mblnMultiSelect = False Then
            mblnOutFlag = True
            Me.Close()
        End If
    End Sub
#End Region
#Region "選択処理"
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        subOutData_Set()
    End Sub
#End Region
#Region "ボディクリック処理"
    ''' <summary>
    ''' Clicks in column 0 gather the output again, so mudtOutSYOHN follows each checkbox change.
    ''' </summary>
    Private Sub dgvBody_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBody.CellContentClick
        If e.ColumnIndex = 0 Then
            subOutData_Set()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds mudtOutSYOHN from scratch. In multi-select mode the array is resized to index j on
    ''' every row, so it can end one slot longer than the number of checked rows. With three rows
    ''' and only row 0 checked it holds two elements while mintOutSYOHN_Max is 1, so callers should
    ''' use mintOutSYOHN_Max. The single-select branch uses the first selected row, leaves DKINS,
    ''' UKINS, DKINZ and UKINZ unset, and leaves mblnOutFlag False.
    ''' </summary>
    Private Sub subOutData_Set()
        Dim intRowCount As Integer
        Dim i As Integer
        Dim j As Integer
        Dim intRecordMax As Integer

        intRecordMax = dgvBody.RowCount
        mblnOutFlag = False
        mintOutSYOHN_Max = 0
        j = 0
        If mblnMultiSelect = True Then
            For i = 0 To intRecordMax - 1
                '複数選択の場合の処理
                ReDim Preserve mudtOutSYOHN(j)
                intRowCount = j
                ' EditedFormattedValue includes a checkbox edit that has not been committed yet.
                If CBool(dgvBody.Rows(i).Cells("SEL").EditedFormattedValue) Then
                    mudtOutSYOHN(intRowCount).lngCD = CLng(dgvBody.Rows(i).Cells("CD").Value)
                    mudtOutSYOHN(intRowCount).strSYOHNNM = CStr(dgvBody.Rows(i).Cells("SYOHNNM").Value)
                    mudtOutSYOHN(intRowCount).intBUMON = CInt(dgvBody.Rows(i).Cells("BUMON").Value)
                    mudtOutSYOHN(intRowCount).intMAKER = CInt(dgvBody.Rows(i).Cells("MAKER").Value)
                    mudtOutSYOHN(intRowCount).intCLASS = CInt(dgvBody.Rows(i).Cells("CLASSE").Value)
                    mudtOutSYOHN(intRowCount).intTAX = CInt(dgvBody.Rows(i).Cells("URITAX").Value)
                    mudtOutSYOHN(intRowCount).decDKIN = CDec(dgvBody.Rows(i).Cells("DKIN").Value)
                    mudtOutSYOHN(intRowCount).decUKIN = CDec(dgvBody.Rows(i).Cells("UKIN").Value)
                    mudtOutSYOHN(intRowCount).intMIX = CInt(dgvBody.Rows(i).Cells("MIX").Value)
                    mudtOutSYOHN(intRowCount).decTEIKA = CDec(dgvBody.Rows(i).Cells("TEIKA").Value)
                    mudtOutSYOHN(intRowCount).decDKINS = CDec(dgvBody.Rows(i).Cells("DKINS").Value)
                    mudtOutSYOHN(intRowCount).decUKINS = CDec(dgvBody.Rows(i).Cells("UKINS").Value)
                    mudtOutSYOHN(intRowCount).decDKINZ = CDec(dgvBody.Rows(i).Cells("DKINZ").Value)
                    mudtOutSYOHN(intRowCount).decUKINZ = CDec(dgvBody.Rows(i).Cells("UKINZ").Value)
                    ' Store code and name come from the form, so each output row gets the same
                    ' values.
                    mudtOutSYOHN(intRowCount).intTENPO = CInt(txt店舗.Text.Trim)
                    mudtOutSYOHN(intRowCount).strTenpo = lbl店舗名.Text
                    mblnOutFlag = True
                    mintOutSYOHN_Max = mintOutSYOHN_Max + 1
                    j = j + 1
                End If
            Next
        Else
            '単一選択の場合の処理
            ReDim mudtOutSYOHN(0)
            intRowCount = 0
            mudtOutSYOHN(intRowCount).lngCD = CLng(dgvBody.SelectedRows.Item(0).Cells("CD").Value)
            mudtOutSYOHN(intRowCount).strSYOHNNM = CStr(dgvBody.SelectedRows.Item(0).Cells("SYOHNNM").Value)
            mudtOutSYOHN(intRowCount).intBUMON = CInt(dgvBody.SelectedRows.Item(0).Cells("BUMON").Value)
            mudtOutSYOHN(intRowCount).intMAKER = CInt(dgvBody.SelectedRows.Item(0).Cells("MAKER").Value)
            mudtOutSYOHN(intRowCount).intCLASS = CInt(dgvBody.SelectedRows.Item(0).Cells("CLASSE").Value)
            mudtOutSYOHN(intRowCount).intTAX = CInt(dgvBody.SelectedRows.Item(0).Cells("URITAX").Value)
            mudtOutSYOHN(intRowCount).decDKIN = CDec(dgvBody.SelectedRows.Item(0).Cells("DKIN").Value)
            mudtOutSYOHN(intRowCount).decUKIN = CDec(dgvBody.SelectedRows.Item(0).Cells("UKIN").Value)
            mudtOutSYOHN(intRowCount).intMIX = CInt(dgvBody.SelectedRows.Item(0).Cells("MIX").Value)
            mudtOutSYOHN(intRowCount).decTEIKA = CDec(dgvBody.SelectedRows.Item(0).Cells("TEIKA").Value)
            mudtOutSYOHN(intRowCount).intTENPO = CInt(txt店舗.Text.Trim)
            mudtOutSYOHN(intRowCount).strTenpo = lbl店舗名.Text
        End If
    End Sub
#End Region
    ''' <summary>
    ''' With an empty store box the focus returns to it and the label keeps its text. Otherwise the
    ''' first four characters are the lookup code; the label shows the name on success and is
    ''' cleared otherwise.
    ''' </summary>
    Private Sub subTENPO_NM_Get()
        Dim blnFlag As Boolean
        Dim intCd As Integer
        If txt店舗.Text = Nothing Then
            txt店舗.Focus()
            Exit Sub
        End If
        intCd = CInt(Mid(txt店舗.Text, 1, 4))
        With gobjTENPO
            ReDim .mudtTENPO(0)
            With .mudtTENPO(0)
                .mintKAISYA = gintIni会社
                .mintCD = intCd
            End With
            blnFlag = .fnc店舗_get
            If blnFlag = True Then
                lbl店舗名.Text = .mudtTENPO(0).mstrNM
            Else
                lbl店舗名.Text = Nothing
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the COUNT(CD) for the given WHERE. It returns 0 if no row is read and -1 after
    ''' logging the SQL on any exception. It uses the shared connection gobjCommDB.mcnnMate without
    ''' opening it, and the Finally block closes the reader and disposes the command.
    ''' </summary>
    Private Function GetSearchCount(ByVal strWhere As String) As Integer
        Dim strSQL As String
        Dim objOraComm As OracleCommand
        Dim objOraRd As OracleDataReader
        Dim intRet As Integer
        strSQL = "select COUNT(CD) from SYOHN A" & strWhere
        intRet = 0
        objOraComm = New OracleCommand
        Try
            With objOraComm
                .CommandText = strSQL
                .Connection = gobjCommDB.mcnnMate
            End With
            objOraRd = objOraComm.ExecuteReader
            If objOraRd.Read Then
                intRet = CInt(objOraRd(0))
            End If
        Catch ex As Exception
            gobjCommDB.psbログ出力ERR(mstrPGMID, strSQL, Nothing)
            intRet = -1
        Finally
            If objOraRd IsNot Nothing Then objOraRd.Close()
            objOraComm.Dispose()
        End Try
        Return intRet
    End Function

End Class

''' <summary>
''' Tests the product selection dialog's F11 search. Each test opens a form with Dialog.Open, fills
''' the filter text boxes and radio buttons, and presses key 11 through Dialog.Key. It then checks
''' the found codes, the status line and whether key 12 is enabled. The tax test also reads grid
''' prices, and the no-match test inspects the shared gobjCommDB connection. Each form is closed in
''' Finally so that no form carries over into the next test.
''' </summary>
Public Class SearchTests
    ' Codes are the last three digits of the products found (stubs/sample.sql).
    <Theory>
    <InlineData("部門 20-21", "19,26,33")>
    <InlineData("部門 20A-21", "19,26,33")>
    <InlineData("前方一致 りんご", "11")>
    <InlineData("部分一致 りんご", "11,28")>
    <InlineData("商品番号", "26")>
    <InlineData("定価 200-300", "28,59,26")>
    <InlineData("売単価 200-300", "59,26")>
    <InlineData("レポート 5-6", "19,26,33")>
    <InlineData("部門 20 対象", "19,26")>
    <InlineData("部門 20 対象外", "19")>
    <InlineData("仕入先 500", "11,28,35,42,59")>
    Public Sub F11_FindsRowsOfEachFilter(ByVal strCase As String, ByVal strExpected As String)
        Dim frm = Dialog.Open()
        Try
            Select Case strCase
                ' Each case sets only the controls it names and keeps Open's defaults for the
                ' rest, so 部門 20 対象 and 部門 20 対象外 differ only by rbn対象外 and give 19,26 against 19.
                Case "部門 20-21" : frm.txt部門F.Text = "20" : frm.txt部門T.Text = "21"
                Case "部門 20A-21" : frm.txt部門F.Text = "20A" : frm.txt部門T.Text = "21"
                Case "前方一致 りんご" : frm.txt商品名.Text = "りんご"
                Case "部分一致 りんご" : frm.txt商品名.Text = "りんご" : frm.rbn部分一致.Checked = True
                Case "商品番号" : frm.txt商品番号.Text = "0026"
                Case "定価 200-300" : frm.txt価格F.Text = "200" : frm.txt価格T.Text = "300"
                Case "売単価 200-300" : frm.txt価格F.Text = "200" : frm.txt価格T.Text = "300" : frm.rbn売単価.Checked = True
                Case "レポート 5-6" : frm.txtレポートF.Text = "5" : frm.txtレポートT.Text = "6"
                Case "部門 20 対象" : frm.txt部門F.Text = "20" : frm.txt部門T.Text = "20"
                Case "部門 20 対象外" : frm.txt部門F.Text = "20" : frm.txt部門T.Text = "20" : frm.rbn対象外.Checked = True
                Case "仕入先 500" : frm.txtSiire_CD.Text = "500"
            End Select
            Dialog.Key(frm, 11)
            Assert.Equal(strExpected, Dialog.Codes(frm))
            ' The message is a leading space, the grid's row count and a fixed suffix, so three
            ' rows read " 3件のデータを抽出しました".
            Assert.Equal(" " & frm.dgvBody.RowCount & "件のデータを抽出しました", frm.CntFP.mcntFPstrMsg)
            ' Key 12 is enabled once rows are found, and the no-match test below expects it to
            ' stay off.
            Assert.True(frm.CntFP.mcntFPintF_FUNC(12))
        Finally
            frm.Close()
        End Try
    End Sub

    ' りんご is non-taxable in 部門 10, whose URITAX flag is on and SIRTAX flag off;
    ' 牛肉こま切れ is non-taxable in 部門 11 with both flags off.
    <Theory>
    <InlineData(False, 66, 110)>
    <InlineData(True, 60, 100)>
    Public Sub F11_NonTaxableRows_TakeTaxIncludedPrices_WhereTheDepartmentSaysSo(ByVal blnTaxMode As Boolean, ByVal decDkin As Decimal, ByVal decUkin As Decimal)
        ' The setup action sets mblnTaxMode before the search runs, so one test covers both modes.
        Dim frm = Dialog.Open(Sub(f) f.mblnTaxMode = blnTaxMode)
        Try
            frm.txt部門F.Text = "10"
            frm.txt部門T.Text = "11"
            Dialog.Key(frm, 11)
            Dim row = frm.dgvBody.Rows(0)
            ' False gives row 0 a DKIN of 66 and a UKIN of 110, and True gives 60 and 100, a
            ' factor of 1.1, while row 3's UKIN is 498 in both modes.
            Assert.Equal(decDkin, CDec(row.Cells("DKIN").Value))
            Assert.Equal(decUkin, CDec(row.Cells("UKIN").Value))
            Assert.Equal(498D, CDec(frm.dgvBody.Rows(3).Cells("UKIN").Value))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F11_NoMatch_SaysSo_AndLeavesF12Off()
        Dim frm = Dialog.Open()
        Try
            frm.txt商品名.Focus()
            frm.txt商品名.Text = "該当なし"
            ' With no match, Key returns "確認" instead of filling the grid, and the status message
            ' stays empty.
            Assert.Equal("確認", Dialog.Key(frm, 11))
            Assert.False(frm.CntFP.mcntFPintF_FUNC(12))
            Assert.Equal("", frm.CntFP.mcntFPstrMsg)
            ' The count's reader is closed, not left open on the connection.
            Dim rdr As Object = GetType(System.Data.OracleClient.OracleConnection).GetField("mrdrOpen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(gobjCommDB.mcnnMate)
            Assert.True(rdr.IsClosed)
        Finally
            frm.Close()
        End Try
    End Sub
End Class

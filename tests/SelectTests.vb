''' <summary>
''' Tests selecting rows from the product dialog and what it hands back. Searched opens a form and
''' runs the 部門 20-21 search, which fills the grid with codes 19, 26 and 33 in that order. The tests
''' then tick or select rows, press keys 7, 8, 12, 3 or 1, and read mblnOutFlag and mudtOutSYOHN.
''' Other tests change setup values or stored settings 26 and 75 before Open, and reset each setting
''' to 0 in Finally so later tests see the default.
''' </summary>
Public Class SelectTests
    ''' <summary>
    ''' Leaves the form open after the search, because the selecting tests press further keys on it.
    ''' </summary>
    Private Shared Function Searched(Optional ByVal setup As Action(Of mFrmSYOHN_SELECT) = Nothing) As mFrmSYOHN_SELECT
        Dim frm = Dialog.Open(setup)
        frm.txt部門F.Text = "20"
        frm.txt部門T.Text = "21"
        Dialog.Key(frm, 11)
        Return frm
    End Function

    <Fact>
    Public Sub SingleSelect_F12_ReturnsTheSelectedRow()
        Dim frm = Searched(Sub(f) f.mblnMultiSelect = False)
        ' In single-select mode the SEL tick column is hidden and key 7 is disabled.
        Assert.False(frm.dgvBody.Columns("SEL").Visible)
        Assert.False(frm.CntFP.mcntFPintF_FUNC(7))
        frm.dgvBody.ClearSelection()
        ' Row 1 holds code 26, so F12 returns 4903000000026 with a UKIN of 198.
        frm.dgvBody.Rows(1).Selected = True
        Dialog.Key(frm, 12)
        Assert.True(frm.IsDisposed)
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(4903000000026L, frm.mudtOutSYOHN(0).lngCD)
        Assert.Equal("台所洗剤", frm.mudtOutSYOHN(0).strSYOHNNM)
        Assert.Equal(198D, frm.mudtOutSYOHN(0).decUKIN)
    End Sub

    <Fact>
    Public Sub MultiSelect_F7TicksAll_F8ClearsAll_F12ReturnsTheTickedRows()
        Dim frm = Searched()
        ' EditedFormattedValue reads the tick as shown, including an edit not yet committed.
        Dim ticked = Function() frm.dgvBody.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("SEL").EditedFormattedValue)).ToArray()
        Dialog.Key(frm, 7)
        Assert.Equal({True, True, True}, ticked())
        Dialog.Key(frm, 8)
        Assert.Equal({False, False, False}, ticked())
        ' Ticking rows 0 and 2 returns codes 19 and 33, and only the first mintOutSYOHN_Max (2)
        ' entries are compared.
        frm.dgvBody.Rows(0).Cells("SEL").Value = True
        frm.dgvBody.Rows(2).Cells("SEL").Value = True
        Dialog.Key(frm, 12)
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(2, frm.mintOutSYOHN_Max)
        Assert.Equal({4903000000019L, 4903000000033L}, frm.mudtOutSYOHN.Take(2).Select(Function(o) o.lngCD))
    End Sub

    <Fact>
    Public Sub F3_ReturnsToEntry_F1_ClosesWithNoSelection()
        Dim frm = Searched()
        Dialog.Key(frm, 3)
        ' Key 3 hides the grid and enables F11 again, and key 1 then closes the form with
        ' mblnOutFlag False.
        Assert.False(frm.dgvBody.Visible)
        Assert.True(frm.CntFP.mcntFPintF_FUNC(11))
        Dialog.Key(frm, 1)
        Assert.True(frm.IsDisposed)
        Assert.False(frm.mblnOutFlag)
    End Sub

    <Fact>
    Public Sub StoreLock_HidesTheStoreRow_AndSearchesStoreZero()
        ' Uses a separate caller connection, closed after the form in Finally.
        Dim objDB = Dialog.CallerDB()
        Dim frm = Dialog.Open(Sub(f)
                                  f.CommDB = objDB
                                  f.mintInKaisya = 1
                                  f.mintInTENPO = 1
                                  f.mintSyohnTenpoLock = 1
                              End Sub)
        Try
            Assert.False(frm.txt店舗.Visible)
            Dialog.Key(frm, 11)
            ' With no filters the lock search finds nine codes, the same count that setting 26
            ' gives on show.
            Assert.Equal("11,28,35,42,59,10,19,26,33", Dialog.Codes(frm))
        Finally
            frm.Close()
            objDB.mcnnMate.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Setting26_WithInitialDisplay_SearchesOnShow()
        Dialog.SetSName(26, 1)
        ' frm starts as Nothing so that the Finally block's ?. skips Close if Open fails.
        Dim frm As mFrmSYOHN_SELECT = Nothing
        Try
            frm = Dialog.Open(Sub(f) f.mbln初期表示 = True)
            Assert.Equal(9, frm.dgvBody.RowCount)
        Finally
            Dialog.SetSName(26, 0)
            frm?.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Setting75_StartsWithNotTargetedAndPartialMatch()
        ' Setting 75 makes rbn対象外 and rbn部分一致 the starting choices.
        Dialog.SetSName(75, 1)
        Dim frm As mFrmSYOHN_SELECT = Nothing
        Try
            frm = Dialog.Open()
            Assert.True(frm.rbn対象外.Checked)
            Assert.True(frm.rbn部分一致.Checked)
        Finally
            Dialog.SetSName(75, 0)
            frm?.Close()
        End Try
    End Sub
End Class

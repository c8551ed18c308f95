''' <summary>
''' Each test presses a key in a 部門 box and answers every master lookup it opens through
''' Dialog.Press. Press returns the codes each lookup listed, one list per lookup.
''' </summary>
Public Class LookupTests
    <Fact>
    Public Sub Home_OnBumon_PicksFromTheLookup()
        Dim frm = Dialog.Open()
        Try
            Dim listed = Dialog.Press(frm.txt部門F, Keys.Home, Function(cds) 20)
            ' 部門 are listed by name (999-104 = 1): おむつ 21 first.
            Assert.Equal({21L, 20L, 11L, 10L, 12L}, listed.Single())
            Assert.Equal("20", frm.txt部門F.Text)
            Assert.Equal("洗剤", frm.lbl部門名F.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub End_OnBumonWithAGroup_ListsThatGroupsBumon()
        Dim frm = Dialog.Open()
        Try
            frm.txt部門F.Text = "1"
            Dim listed = Dialog.Press(frm.txt部門F, Keys.End, Function(cds) 11)
            ' With 部門F holding group 1, End lists only that group's 部門. The order is not under
            ' test, so the codes are sorted before the comparison.
            Assert.Equal({10L, 11L, 12L}, listed.Single().OrderBy(Function(cd) cd))
            Assert.Equal("11", frm.txt部門F.Text)
            Assert.Equal("精肉", frm.lbl部門名F.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub End_OnBumonWithNoCode_PicksTheGroupFirst()
        Dim frm = Dialog.Open()
        Try
            frm.txt部門T.Text = ""
            ' With no code, End opens two lookups. The pick returns group 2 from the first list,
            ' which holds 1 and 2, and 部門 21 from the second.
            Dim listed = Dialog.Press(frm.txt部門T, Keys.End, Function(cds) If(cds.Contains(2), 2, 21))
            Assert.Equal(2, listed.Count)
            Assert.Equal({1L, 2L}, listed(0).OrderBy(Function(cd) cd))
            Assert.Equal({20L, 21L}, listed(1).OrderBy(Function(cd) cd))
            Assert.Equal("21", frm.txt部門T.Text)
            Assert.Equal("おむつ", frm.lbl部門名T.Text)
        Finally
            frm.Close()
        End Try
    End Sub
End Class

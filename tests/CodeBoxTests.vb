Imports System.Data

''' <summary>
''' Each test opens its own dialog through Dialog.Open and closes it in Finally, so a failed
''' assertion leaves no shown form behind for the next test.
''' </summary>
Public Class CodeBoxTests
    <Fact>
    Public Sub LeavingACodeBox_ShowsItsName()
        Dim frm = Dialog.Open()
        Try
            ' The cases run in order on one form. Each Enter types into the box, then moves focus
            ' to txt価格F so the box's LostFocus fills the label. An unregistered code shows a
            ' message that starts with the code. A trailing letter is expected to be dropped, so
            ' 11A names the same 部門 as 11 and 200A the same maker as 200. Blank text clears the
            ' name.
            Dim cases = New(box As TextBox, text As String, name As Label, expected As String)() {
                (frm.txt店舗, "1", frm.lbl店舗名, "本店"),
                (frm.txt店舗, "9", frm.lbl店舗名, "9 は未登録です。"),
                (frm.txt部門F, "10", frm.lbl部門名F, "青果"),
                (frm.txt部門T, "11", frm.lbl部門名T, "精肉"),
                (frm.txtメーカーF, "100", frm.lblメーカー名F, "あおば食品"),
                (frm.txtメーカーT, "200", frm.lblメーカー名T, "さくら製菓"),
                (frm.txtクラスF, "1", frm.lblクラス名F, "生鮮"),
                (frm.txtクラスT, "3", frm.lblクラス名T, "雑貨"),
                (frm.txtSiire_CD, "500", CType(frm.Controls.Find("lblSiire_NM", True)(0), Label), "東京青果"),
                (frm.txt部門F, "11A", frm.lbl部門名F, "精肉"),
                (frm.txt部門F, "  ", frm.lbl部門名F, ""),
                (frm.txtメーカーF, "200A", frm.lblメーカー名F, "さくら製菓"),
                (frm.txtクラスF, "2A", frm.lblクラス名F, "加工品")}
            For Each c In cases
                Dialog.Enter(frm, c.box, c.text)
                Assert.Equal(c.expected, c.name.Text)
            Next
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingFrom_CopiesToTo_OnlyWhileToHoldsItsInitialValue()
        Dim frm = Dialog.Open()
        Try
            ' メーカーT still holds its initial value here, so leaving メーカーF copies 300 into it.
            Dialog.Enter(frm, frm.txtメーカーF, "300")
            Assert.Equal("300", frm.txtメーカーT.Text)
            ' This sets the text directly, without focus, so no LostFocus runs. 21 no longer
            ' equals 部門T's initial value, so leaving 部門F with 10 must keep it.
            frm.txt部門T.Text = "21"
            Dialog.Enter(frm, frm.txt部門F, "10")
            Assert.Equal("21", frm.txt部門T.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAPickerRow_WritesItsCodeAndName()
        Dim frm = Dialog.Open()
        Try
            Dim cases = New(picker As ComboBox, box As TextBox, name As Label)() {
                (frm.cbo店舗, frm.txt店舗, frm.lbl店舗名),
                (frm.cbo部門F, frm.txt部門F, frm.lbl部門名F),
                (frm.cbo部門T, frm.txt部門T, frm.lbl部門名T),
                (frm.cboメーカーF, frm.txtメーカーF, frm.lblメーカー名F),
                (frm.cboメーカーT, frm.txtメーカーT, frm.lblメーカー名T),
                (frm.cboクラスF, frm.txtクラスF, frm.lblクラス名F),
                (frm.cboクラスT, frm.txtクラスT, frm.lblクラス名T)}
            For Each c In cases
                ' The width is read before the choice so that the check after it shows the picker
                ' ends at its earlier width once the list has closed.
                Dim intWidth As Integer = c.picker.Width
                Dialog.Choose(c.picker, 2)
                Dim row = CType(c.picker.Items(2), DataRowView)
                Assert.Equal(CStr(row("CD")), c.box.Text)
                Assert.Equal(CStr(row("NM")), c.name.Text)
                Assert.Equal(intWidth, c.picker.Width)
            Next
            ' Index 0 is checked apart from the loop's index 2, so the first row of the list must
            ' be written too.
            Dialog.Choose(frm.cboクラスT, 0)
            Assert.Equal(CStr(CType(frm.cboクラスT.Items(0), DataRowView)("CD")), frm.txtクラスT.Text)
            Dialog.Choose(CType(frm.Controls.Find("cbo仕入", True)(0), ComboBox), 1)
            Assert.Equal("600", frm.txtSiire_CD.Text)
            Assert.Equal("関東日用品", frm.Controls.Find("lblSiire_NM", True)(0).Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FocusOnABox_ShowsItsRowMemo_LeavingClearsIt()
        Dim frm = Dialog.Open()
        Try
            frm.txt部門T.Focus()
            ' Pump lets the focus events run before the label is read.
            Dialog.Pump()
            Assert.StartsWith("部門コードの範囲", frm.lblMemo1.Text)
            Assert.Equal(frm.gudt項目Data(2).mstrMemo1, frm.lblMemo1.Text)
            frm.txt価格F.Focus()
            Dialog.Pump()
            Assert.Equal("", frm.lblMemo1.Text)
        Finally
            frm.Close()
        End Try
    End Sub
End Class

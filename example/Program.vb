' 呼出し元の例: 商品選択画面を単独で開き、閉じた後に選ばれた商品を表示する。
Module Program
    <STAThread>
    Sub Main()
        Dim frm As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
        frm.ShowDialog()
        ' A choice counts only when mblnOutFlag is True and, in multi-select mode, at least one
        ' item came back.
        If Not frm.mblnOutFlag OrElse (frm.mblnMultiSelect AndAlso frm.mintOutSYOHN_Max = 0) Then
            Console.WriteLine("商品は選択されませんでした。")
            Return
        End If
        ' 複数選択は mintOutSYOHN_Max 件、単一選択は先頭の１件
        For i As Integer = 0 To If(frm.mblnMultiSelect, frm.mintOutSYOHN_Max - 1, 0)
            With frm.mudtOutSYOHN(i)
                ' Prices print with thousands separators, so 12345 shows as 12,345.
                Console.WriteLine("{0}  {1}  {2:#,##0}", .lngCD, .strSYOHNNM, .decUKIN)
            End With
        Next
    End Sub
End Module

'************************************************************************
' Stand-in for the maker's master lookup dialog frmMASTER_GET (not to be had here):
' lists the company's rows of one master, optionally within a range, and returns the
' row picked by double-click, Enter or the 選択 button.
'************************************************************************
Imports System.Data.OracleClient

Namespace frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits System.Windows.Forms.Form

        Public mcnnMate As OracleConnection
        Public mobjCmn As clsCommDB.mclsCommDB
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        Public intDispSort_03, intDispSort_04, intDispSort_05, intDispSort_06, intDispSort_07, intDispSort_08, intDispSort_09 As Integer
        Public intDispSort_10, intDispSort_14, intDispSort_22, intDispSort_23, intDispSort_1303, intDispSort_1306, intDispSort_1308 As Integer

        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String

        Public WithEvents dgvList As New DataGridView With {.Location = New Point(8, 36), .Size = New Size(376, 380), .ReadOnly = True, _
            .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Public WithEvents btn選択 As New Button With {.Text = "選択", .Location = New Point(228, 424), .Size = New Size(76, 28)}
        Private WithEvents btn戻る As New Button With {.Text = "戻る", .Location = New Point(308, 424), .Size = New Size(76, 28)}
        Private ReadOnly lblCond1 As New Label With {.Location = New Point(8, 8), .Size = New Size(376, 20)}

        Public Sub New()
            Text = "マスタ参照"
            ClientSize = New Size(392, 460)
            StartPosition = FormStartPosition.CenterParent
            Controls.AddRange(New Control() {lblCond1, dgvList, btn選択, btn戻る})
            CancelButton = btn戻る
        End Sub

        ' マスタ番号 → 表・範囲列・名称順フラグ
        Private Sub subMaster(ByRef strTable As String, ByRef strRange As String, ByRef intSort As Integer)
            strRange = "CD"
            Select Case mintInMaster
                Case 3 : strTable = "TENPO" : intSort = intDispSort_03
                Case 5 : strTable = "BUMON" : intSort = intDispSort_05 : strRange = "GRUP"
                Case 6 : strTable = "BGRUP" : intSort = intDispSort_06
                Case 8 : strTable = "SIIRE" : intSort = intDispSort_08
                Case 9 : strTable = "MAKER" : intSort = intDispSort_09
                Case 23 : strTable = "CLASS" : intSort = intDispSort_23
            End Select
        End Sub

        ' 表示のたびに、直前に設定された条件で一覧を作り直す
        Public Shadows Function ShowDialog() As DialogResult
            Dim strTable As String = "", strRange As String = "", intSort As Integer
            mblnOutFlag = False
            subMaster(strTable, strRange, intSort)
            Dim cmd As New OracleCommand With {.Connection = mcnnMate}
            cmd.CommandText = "SELECT CD, NM FROM " & strTable & " WHERE KAISYA = @KAISYA"
            cmd.Parameters.AddWithValue("@KAISYA", mintInKaisya)
            lblCond1.Text = ""
            If mblnInCond1_Flag Then
                lblCond1.Text = mstrInCond1_Name & " " & mlngInCond1_From & " ～ " & mlngInCond1_To
                cmd.CommandText &= " AND " & strRange & " BETWEEN @FROM AND @TO"
                cmd.Parameters.AddWithValue("@FROM", mlngInCond1_From)
                cmd.Parameters.AddWithValue("@TO", mlngInCond1_To)
            End If
            cmd.CommandText &= If(intSort = 1, " ORDER BY NM", " ORDER BY CD")
            Dim dtbList As New DataTable
            Using rdr As OracleDataReader = cmd.ExecuteReader()
                dtbList.Load(rdr.mrdr)
            End Using
            dgvList.DataSource = dtbList
            dgvList.Select()
            Return MyBase.ShowDialog()
        End Function

        Private Sub btn選択_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn選択.Click
            If dgvList.CurrentRow Is Nothing Then Return
            mlngOutCD = CLng(dgvList.CurrentRow.Cells("CD").Value)
            mstrOutNM = CStr(dgvList.CurrentRow.Cells("NM").Value)
            mblnOutFlag = True
            Close()
        End Sub

        Private Sub dgvList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvList.CellDoubleClick
            If e.RowIndex >= 0 Then btn選択.PerformClick()
        End Sub

        Private Sub dgvList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvList.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                btn選択.PerformClick()
            End If
        End Sub

        Private Sub btn戻る_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn戻る.Click
            Close()
        End Sub
    End Class

End Namespace

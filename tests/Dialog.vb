Imports System.Data.OracleClient
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the dialog as a caller would and drives it as a user would: keys through the
''' function-key panel, focus moves, picker choices and the modal master lookup.
''' </summary>
Module Dialog
    ' Stand-alone, the dialog reads INI\ under Application.StartupPath, which under
    ' 'dotnet test' is the test host's folder: the build's INI files are put there.
    Sub New()
        Dim strIni As String = IO.Path.Combine(Application.StartupPath, "INI")
        IO.Directory.CreateDirectory(strIni)
        For Each strFile As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI"))
            IO.File.Copy(strFile, IO.Path.Combine(strIni, IO.Path.GetFileName(strFile)), True)
        Next
    End Sub

    Public Function Open(Optional ByVal setup As Action(Of mFrmSYOHN_SELECT) = Nothing) As mFrmSYOHN_SELECT
        Dim frm As New mFrmSYOHN_SELECT
        If setup IsNot Nothing Then setup(frm)
        frm.Show()
        Pump()
        Return frm
    End Function

    ' A caller's own common DB object with its connection open.
    Public Function CallerDB() As clsCommDB.mclsCommDB
        Dim objDB As New clsCommDB.mclsCommDB With {.mstrPATH = AppDomain.CurrentDomain.BaseDirectory}
        Assert.True(objDB.pfc共通開始(Nothing) AndAlso objDB.pfcDBOpen())
        Return objDB
    End Function

    ' その他名 999-sub of company 1.
    Public Sub SetSName(ByVal intSub As Integer, ByVal decValue As Decimal)
        Dim objDB As clsCommDB.mclsCommDB = CallerDB()
        Dim cmd As New OracleCommand With {.Connection = objDB.mcnnMate, .CommandText = "UPDATE SNAME SET VALUE1 = @V WHERE KAISYA = 1 AND MAIN = 999 AND SUB = @S"}
        cmd.Parameters.AddWithValue("@V", decValue)
        cmd.Parameters.AddWithValue("@S", intSub)
        cmd.ExecuteReader().Close()
        objDB.mcnnMate.Close()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ' A message box that a key opens is answered (its title returned) so that no run is left waiting.
    Public Function Key(ByVal frm As mFrmSYOHN_SELECT, ByVal intKey As Integer) As String
        Dim strBox As String = Nothing
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f IsNot gFrmMs_Get).ToList()
                                     strBox = box.Text
                                     box.Close()
                                 Next
                             End Sub
        tmr.Start()
        frm.CntFP.cntFkey_Down_Chk(intKey)
        tmr.Dispose()
        Pump()
        Return strBox
    End Function

    Public Function Codes(ByVal frm As mFrmSYOHN_SELECT) As String
        Return String.Join(",", frm.dgvBody.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("CD").Value) Mod 1000))
    End Function

    ' Types into a box and moves on, so that its LostFocus runs.
    Public Sub Enter(ByVal frm As mFrmSYOHN_SELECT, ByVal box As TextBox, ByVal strText As String)
        box.Focus()
        box.Text = strText
        Pump()
        frm.txt価格F.Focus()
        Pump()
    End Sub

    Private Sub Raise(ByVal ctl As Control, ByVal strMethod As String, ByVal e As EventArgs)
        Dim typ As Type = ctl.GetType()
        While typ.GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) Is Nothing
            typ = typ.BaseType
        End While
        typ.GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Invoke(ctl, {e})
        Pump()
    End Sub

    ' Opens a picker, chooses a row and closes it.
    Public Sub Choose(ByVal cbo As ComboBox, ByVal intIndex As Integer)
        Raise(cbo, "OnDropDown", EventArgs.Empty)
        cbo.SelectedIndex = intIndex
        Raise(cbo, "OnSelectionChangeCommitted", EventArgs.Empty)
        Raise(cbo, "OnDropDownClosed", EventArgs.Empty)
    End Sub

    ' Presses a key in a box; each master lookup it opens lists its codes into listed and
    ' the row of the code that pick names is chosen.
    Public Function Press(ByVal box As TextBox, ByVal keyData As Keys, ByVal pick As Func(Of List(Of Long), Long)) As List(Of List(Of Long))
        Dim listed As New List(Of List(Of Long))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 If Not gFrmMs_Get.Visible Then Return
                                 Dim cds = gFrmMs_Get.dgvList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("CD").Value)).ToList()
                                 listed.Add(cds)
                                 gFrmMs_Get.dgvList.CurrentCell = gFrmMs_Get.dgvList.Rows(cds.IndexOf(pick(cds))).Cells(0)
                                 gFrmMs_Get.btn選択.PerformClick()
                             End Sub
        tmr.Start()
        box.Focus()
        Raise(box, "OnKeyDown", New KeyEventArgs(keyData))
        tmr.Dispose()
        Return listed
    End Function
End Module

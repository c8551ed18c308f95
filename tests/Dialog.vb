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

    Public Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    Public Sub Key(ByVal frm As mFrmSYOHN_SELECT, ByVal intKey As Integer)
        frm.CntFP.cntFkey_Down_Chk(intKey)
        Pump()
    End Sub
End Module

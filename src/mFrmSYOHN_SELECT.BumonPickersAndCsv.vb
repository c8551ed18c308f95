' Lets the user pick a from/to department range with two combo boxes bound to the shared
' department table, and exports the form's product table to CSV. While a list is open it is
' widened left to its code text box, and a committed choice copies the code and name into the text
' box and label. For the export, the shared writer object gets a title, folder and file name, then
' runs its file dialog. On status 0 a header line, a column title line and one line per table row
' are written in that order, with a progress bar advancing. Both drop-downs store their bounds in
' the same two fields, so each open/close pair assumes only one list is open at a time.
Imports NnsTextBox.NnsTextBox
Partial Public Class mFrmSYOHN_SELECT

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。

    Private Sub subCbo部門FT_Set()
        With cbo部門F
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
        With cbo部門T
            ' Without its own binding context, both combos would share the form's currency manager
            ' for gdtbBumon, and choosing in one would move the other.
            .BindingContext = New BindingContext        'Fromと別の位置を持たせる
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo部門F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.DropDown
        With cbo部門F
            ' Saved so DropDownClosed and SelectionChangeCommitted can put the combo back where it
            ' was.
            intSaveBumonLeft = .Left
            intSaveBumonWidth = .Width
            ' Keeps the right edge fixed and stretches the left edge to the text box. For example,
            ' with the text box at 100 and the combo at 160 with width 80, the new bounds are left
            ' 100 and width 140.
            .SetBounds(txt部門F.Left, .Top, intSaveBumonLeft - txt部門F.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo部門F_DropDownClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.DropDownClosed
        With cbo部門F
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonWidth, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(txt部門F, True, True, True, True)
    End Sub

    Private Sub cbo部門F_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.SelectionChangeCommitted
        ' Reads the row by SelectedIndex, which assumes the bound view lists rows in table order.
        Dim dr As DataRow = gdtbBumon.Rows(cbo部門F.SelectedIndex)
        With cbo部門F
            ' Restores the bounds saved in DropDown; DropDownClosed restores them too, so the
            ' restore runs twice when both events fire.
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonWidth, .Height)
            .Refresh()
        End With
        ' Format "####0" gives at least one digit without padding, so code 7 shows as "7" and code
        ' 0 as "0".
        txt部門F.Text = Format(CLng(dr("CD")), "####0")
        Me.lbl部門名F.Text = dr("NM").ToString
        ' Moves focus forward to the next tab stop after the text box, searching nested controls
        ' and wrapping around.
        Me.SelectNextControl(txt部門F, True, True, True, True)
    End Sub

    Private Sub cbo部門T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.DropDown
        With cbo部門T
            intSaveBumonLeft = .Left
            intSaveBumonWidth = .Width
            .SetBounds(txt部門T.Left, .Top, intSaveBumonLeft - txt部門T.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo部門T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.DropDownClosed
        With cbo部門T
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonWidth, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(txt部門T, True, True, True, True)
    End Sub

    Private Sub cbo部門T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.SelectionChangeCommitted
        Dim dr As DataRow = gdtbBumon.Rows(cbo部門T.SelectedIndex)
        With cbo部門T
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonWidth, .Height)
            .Refresh()
        End With
        txt部門T.Text = Format(CInt(dr("CD")), "####0")
        Me.lbl部門名T.Text = dr("NM").ToString
        Me.SelectNextControl(txt部門T, True, True, True, True)
    End Sub

    Private Sub subＣＳＶ書出処理()
        gobjCommDB.mstrCSV_Write_Title = "商品マスターＣＳＶ書出し"

        ' Uses the last export folder only when the ini flag is 1, otherwise the default folder.
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If

        gobjCommDB.mstrCSV_Write_Name = "商品MF(SYOHN).csv"

        gobjCommDB.pfcCSV_Write_Main()

        Dim INTRESULT As Integer = gobjCommDB.mintCSV_Write_Status     '書出し状況
        ' Only status 0 writes anything. Statuses 1 and 2 show cancel and confirm messages, and
        ' any other value shows an error.
        Select Case INTRESULT
            Case 0
                Call gobjCommDB.FncGET_MSG(26, 0)
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                CntFP.cntsubFP_Disp(5)
                If fncCSV_Write_Head() Then
                    If fncCSV_Write_Item() Then
                        Call gobjCommDB.FncGET_MSG(27, 0)
                        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                        CntFP.cntsubFP_Disp(5)
                        ' The folder is remembered only after both the header and every row were
                        ' written.
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path    '書出し最終フォルダ
                    End If
                End If
            Case 1
                Call gobjCommDB.FncGET_MSG(21, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                        MsgBoxStyle.OkOnly, "キャンセル")
            Case 2
                Call gobjCommDB.FncGET_MSG(23, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                        MsgBoxStyle.OkOnly, "確認")
            Case Else
                Call gobjCommDB.FncGET_MSG(20, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                        MsgBoxStyle.OkOnly, "エラー")
        End Select

    End Sub

    Private Function fncCSV_Write_Head() As Boolean

        Dim stDATA As String

        stDATA = "商品マスター(SYOHN)" & vbCrLf

        ' The first write passes False, while the title and row writes pass True.
        If gobjCommDB.pfcCSV_Write_Item(mstrPGMID, False, stDATA) Then
            If fncCSV_Write_Title() Then
                ' The title write shows its own error message, so none is shown here.
                fncCSV_Write_Head = True
            Else
                fncCSV_Write_Head = False
            End If
        Else
            Call gobjCommDB.FncGET_MSG(20, 0)
            MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                MsgBoxStyle.OkOnly, "エラー")
            Return False
        End If

    End Function

    Private Function fncCSV_Write_Title() As Boolean

        Dim stDATA As String

        ' This list is written independently of mDBTable's columns, so it must be kept in step
        ' with the query by hand.
        stDATA = " CD,NM,KANA,GRUP," & _
                "BKUBN1,BKUBN2,ZKUBN,MKUBN,GENKARITU,IKUBN,SYOKA,ISIIRE,KRRKI," & _
                "KYKF,PBAISU,URITAX,SIRTAX,TAXNO,NBRITU,NBSDATE,NBEDATE,NKUBN1,NKUBN2,ZONE"

        If gobjCommDB.pfcCSV_Write_Item(mstrPGMID, True, stDATA) Then
            fncCSV_Write_Title = True
        Else
            Call gobjCommDB.FncGET_MSG(20, 0)
            MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                MsgBoxStyle.OkOnly, "エラー")
            Return False
        End If

    End Function

    Private Function fncCSV_Write_Item() As Boolean

        Dim intCnt As Integer
        Dim stDATA As String
        Dim intMAXCNT As Integer

        intMAXCNT = mDBTable.Columns.Count

        ' プログレスバーの初期化
        CntFP.mcntFPintPbar(0) = mDBTable.Rows.Count

        Dim intSyouhinCount As Integer = 0
        CntFP.mcntFPintPbar(1) = intSyouhinCount
        ' Defaults to True, so an empty table returns success without writing any rows.
        fncCSV_Write_Item = True

        For Each dr As DataRow In mDBTable.Rows
            '商品コードの数を数える
            intSyouhinCount = intSyouhinCount + 1
            '取り込み件数のプログレスバーを進める
            CntFP.mcntFPintPbar(1) = intSyouhinCount
            CntFP.cntsubFP_Disp(6)

            stDATA = ""
            For intCnt = 0 To intMAXCNT - 1
                ' Every field, including the last, gets a trailing comma, so a row "A","B","C"
                ' becomes "A,B,C,". Values are not quoted, so a comma inside a value shifts the
                ' later fields.
                stDATA = stDATA & dr(intCnt).ToString & ","
            Next

            If gobjCommDB.pfcCSV_Write_Item(mstrPGMID, True, stDATA) Then
            Else
                Call gobjCommDB.FncGET_MSG(20, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, _
                    MsgBoxStyle.OkOnly, "エラー")
                ' Stops at the first failed row; rows already written stay in the file.
                Return False
            End If
        Next

    End Function


End Class

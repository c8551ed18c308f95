' Declares three value structures for the form and its key handling for two kinds of text box.
' SubEnd_Key_Down serves the two 部門 range boxes, which it picks by tag 21 or 22. It opens the
' shared lookup dialog gFrmMs_Get with a condition built from the box's code, writes the returned
' code back and moves focus on. When the box holds no positive code, it first opens the dialog
' without conditions, stores the pick and calls itself again so the conditioned lookup follows. A
' Home key press in txtSiire_CD calls subHome_Key_Down, then shows mintSiire_CD and mstrSiire_NM.
Partial Public Class mFrmSYOHN_SELECT

#Region "Controls"

#Region "部門"
#End Region

#Region "仕入先"
#End Region

#End Region

#Region "Select文字列構造体"

    ''' <summary>
    ''' Holds one String per criterion name, with Xml仕入先 kept alongside the others; in a new
    ''' instance every field starts as Nothing.
    ''' </summary>
    Public Structure XmlData
        Public Xml名称 As String
        Public Xmlタイトル As String
        Public Xml店舗 As String
        Public Xml部門 As String
        Public Xmlメーカー As String
        Public Xmlクラス As String
        Public Xml登録日付 As String
        Public Xml棚番号 As String
        Public Xml商品名 As String
        Public Xml検索方法 As String
        Public Xml商品番号 As String
        Public Xml価格 As String
        Public Xmlレポート As String

        Public Xml仕入先 As String


    End Structure

#End Region

#Region "項目更新構造体"
    ''' <summary>
    ''' Members declared with Dim inside a Structure are Public, so every field here can be read and
    ''' written from outside like the fields of XmlData.
    ''' </summary>
    Public Structure 項目
        Dim mstrName As String
        Dim mintFlag As Integer
        Dim mintKey As Integer
        Dim mintPosX As Integer
        Dim mintPosY As Integer        'Y座標
        Dim mintIndex As Integer
        Dim mintTabStop As Integer
        Dim mintHome As Integer
        Dim mintOrder As Integer
        Dim mintNoteFlag As Integer
        Dim mstrNoteContents As String
        Dim mintToTxtFlag As Integer
        Dim mlngInitFrom As Long
        Dim mlngInitTo As Long
        Dim mintNnsMaxByte As Integer
        Dim mintCopyFlag As Integer
        Dim mstrMemo1 As String        '自由利用
        Dim mstrMemo2 As String        '自由利用
    End Structure

#End Region

#Region "OUTデータ"

    ''' <summary>
    ''' Codes and flags are Integer except the product code, which is Long, and every price is
    ''' Decimal; being a value type, assigning an OUTData copies all its fields.
    ''' </summary>
    Public Structure OUTData
        Dim intTENPO As Integer    '店舗コード
        Dim strTenpo As String         '店舗名

        Dim lngCD As Long              '商品コード
        Dim strSYOHNNM As String       '商品名
        Dim intBUMON As Integer        '部門
        Dim intMAKER As Integer        'メーカーコード
        Dim intCLASS As Integer        '分類コード
        Dim intTAX As Integer          '課税区分
        Dim decDKIN As Decimal
        Dim decUKIN As Decimal         '売単価
        Dim intMIX As Integer
        Dim decTEIKA As Decimal        '定価
        Dim decDKINS As Decimal
        Dim decUKINS As Decimal        '旧売単価
        Dim decDKINZ As Decimal
        Dim decUKINZ As Decimal    '現在売単価

    End Structure

#End Region

#Region "Enter,Endキー押下時の処理"

    '-------------------------------------------------------------------------------
    ' Enter,Endキー押下時の処理
    '-------------------------------------------------------------------------------
    Private Sub SubEnd_Key_Down(ByVal intTag As Integer)
        Dim intKey As Integer
        Dim intSelect As Integer     '検索区分

        ' intSelect is fixed at 5, so the outer Select always takes Case 5 and the conditioned
        ' dialog receives 5 as mintInMaster.
        intSelect = 5                       '分類検索

        Select Case intSelect

            Case 5  'CLASSマスタ
                ' Only tags 21 and 22 load intKey, and an empty box is first set to "0" so the
                ' String-to-Integer assignment has digits to convert; any other tag leaves intKey
                ' at 0, which leads to the unconditioned dialog, and afterwards no box is updated
                ' because the result Select has no matching case.
                Select Case intTag
                    Case 21
                        If txt部門F.Text = Nothing Then
                            txt部門F.Text = "0"
                        End If
                        intKey = txt部門F.Text
                    Case 22
                        If txt部門T.Text = Nothing Then
                            txt部門T.Text = "0"
                        End If
                        intKey = txt部門T.Text
                End Select
                ' gFrmMs_Get is a single shared form, so both paths reassign the condition fields
                ' instead of relying on earlier values; Height is set only on the conditioned
                ' path.
                Dim frmCL As frmMASTER_GET.mfrmMASTER_GET = gFrmMs_Get
                frmCL.mobjCmn = gobjCommDB
                frmCL.mcnnMate = gobjCommDB.mcnnMate
                ' Worked case: the box holds "12", so intKey is 12 and the dialog opens with the
                ' 分類 condition running from 12 to 12.
                If intKey > 0 Then
                    frmCL.mblnInCond1_Flag = True
                    frmCL.mstrInCond1_Name = "分類:"
                    frmCL.mlngInCond1_From = intKey
                    frmCL.mlngInCond1_To = intKey
                    frmCL.Height = 500
                    frmCL.mblnInCond2_Flag = False
                    frmCL.mstrInCond2_Name = ""
                    frmCL.mlngInCond2_From = 0
                    frmCL.mlngInCond2_To = 0
                    frmCL.mintInMaster = intSelect
                    frmCL.mintInKaisya = gintIni会社
                    frmCL.ShowDialog()
                    ' データ取得
                    If frmCL.mblnOutFlag Then
                        Select Case intTag
                            Case 21
                                txt部門F.Text = Format(frmCL.mlngOutCD, "###0")
                                txt部門F.Focus()
                                ' Focus goes to the box first so that ActiveControl is that box;
                                ' the arguments move forward in tab order, stop only at tab stops,
                                ' include nested controls and wrap at the end.
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 22
                                txt部門T.Text = Format(frmCL.mlngOutCD, "###0")
                                txt部門T.Focus()
                                SelectNextControl(ActiveControl, True, True, True, True)
                        End Select
                    End If
                Else
                    frmCL.mblnInCond1_Flag = False
                    frmCL.mstrInCond1_Name = ""
                    frmCL.mlngInCond1_From = 0
                    frmCL.mlngInCond1_To = 0
                    frmCL.mblnInCond2_Flag = False
                    frmCL.mstrInCond2_Name = ""
                    frmCL.mlngInCond2_From = 0
                    frmCL.mlngInCond2_To = 0
                    frmCL.mintInMaster = 6
                    frmCL.mintInKaisya = gintIni会社
                    frmCL.ShowDialog()
                    ' データ取得
                    If frmCL.mblnOutFlag Then
                        Select Case intTag
                            Case 21
                                txt部門F.Text = Format(frmCL.mlngOutCD, "###0")
                                ' The recursive call with the same tag reads the new code, for
                                ' example 12, so the conditioned dialog opens next; if the picked
                                ' code formats as "0", intKey stays 0 and the unconditioned dialog
                                ' opens again.
                                Call SubEnd_Key_Down(21)
                            Case 22
                                txt部門T.Text = Format(frmCL.mlngOutCD, "###0")
                                Call SubEnd_Key_Down(22)
                        End Select
                    End If
                End If
                ' This clears only the local variable; gFrmMs_Get still refers to the same form.
                frmCL = Nothing
        End Select

    End Sub

#End Region

#Region "TextBox KeyDownイベント"

    '********************************************************************************
    'TextBox KeyDownイベント
    '********************************************************************************
    Private Sub txtSiire_CD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSiire_CD.KeyDown
        If e.KeyCode = Keys.Home Then
            ' Homeキーを押したらマスター参照
            Call subHome_Key_Down(8)
            ' Both values are read after subHome_Key_Down(8) returns, so the box and label show
            ' whatever mintSiire_CD and mstrSiire_NM hold at that point; Format with no pattern
            ' gives the plain number text.
            txtSiire_CD.Text = Format(mintSiire_CD)
            lblSiire_NM.Text = mstrSiire_NM
        End If

    End Sub

#End Region

End Class

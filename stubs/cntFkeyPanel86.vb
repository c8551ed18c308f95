'************************************************************************
' Stand-in for the maker's function-key panel cntFkeyPanel86 (not to be had here):
' one button per key F1 to F12, a message line and a progress bar.
'************************************************************************
Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits System.Windows.Forms.UserControl

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String
        Public mcntFPintPbar(1) As Integer

        Public Event cntFkey_Down(ByVal e As Integer)

        Private ReadOnly mbtnKey(12) As Button
        Private ReadOnly mlblMsg As New Label With {.Location = New Point(4, 56), .Size = New Size(580, 20)}
        Private ReadOnly mpbrBar As New ProgressBar With {.Location = New Point(592, 56), .Size = New Size(200, 20)}

        Public Sub New()
            Size = New Size(796, 92)
            For i As Integer = 1 To 12
                mbtnKey(i) = New Button With {.Location = New Point(4 + (i - 1) * 66, 4), .Size = New Size(62, 46), .Tag = i, .TabStop = False}
                AddHandler mbtnKey(i).Click, Sub(sender, e) cntFkey_Down_Chk(CInt(CType(sender, Button).Tag))
                Controls.Add(mbtnKey(i))
            Next
            Controls.Add(mlblMsg)
            Controls.Add(mpbrBar)
            mcntFP_Init()
        End Sub

        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
        End Sub

        ' 1:キー表示 5:メッセージ表示 6:プログレスバー表示
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    For i As Integer = 1 To 12
                        mbtnKey(i).Text = mcntFPstrL_NAME(i) & vbCrLf & mcntFPstrB_NAME(i)
                        mbtnKey(i).BackColor = mcntFPcolBColor(i)
                        mbtnKey(i).ForeColor = mcntFPcolFColor(i)
                        mbtnKey(i).Enabled = mcntFPintF_FUNC(i)
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    mpbrBar.Maximum = mcntFPintPbar(0)
                    mpbrBar.Value = Math.Min(mcntFPintPbar(1), mcntFPintPbar(0))
            End Select
        End Sub

        ' 有効なキーのみ cntFkey_Down を起こす
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey >= 0 AndAlso intKey <= 24 AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub
    End Class

End Namespace

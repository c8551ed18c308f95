'************************************************************************
' Stand-in for the maker's input control NnsTextBox (not to be had here): a TextBox
' that keeps the Nns... settings. Numeric boxes take digits only (dates also "/"),
' NnsMaxByte caps the Shift_JIS length, and Enter moves on when NnsNextFocus is set.
'************************************************************************
Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits System.Windows.Forms.TextBox

        Public Enum CHAR_MODE
            ALL
        End Enum

        Public Enum USE_MODE
            ALL
            SUUJI_ONLY
            DAY_TIME
            KANA
        End Enum

        Private Shared ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsMode As USE_MODE
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsFormat As String
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMsg As String
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus Then
                FindForm().SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                Select Case NnsMode
                    Case USE_MODE.SUUJI_ONLY
                        e.Handled = Not Char.IsDigit(e.KeyChar)
                    Case USE_MODE.DAY_TIME
                        e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "/"c)
                End Select
                If NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(Text) - Shift_JIS.GetByteCount(SelectedText) + Shift_JIS.GetByteCount(e.KeyChar) > NnsMaxByte Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar = vbCr Then
                e.Handled = NnsNextFocus
            End If
            MyBase.OnKeyPress(e)
        End Sub
    End Class

End Namespace

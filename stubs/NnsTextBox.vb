' Stand-in for the maker's input box (NnsTextBox), a TextBox with the properties the form designer
' sets. On losing focus with NnsExitCheck on, it checks its text and sets NnsErrValue before the
' form's LostFocus handlers run, showing NnsMsg beside the box (no modal box) when the text is
' rejected. Enter moves on (NnsNextFocus), entry selects all (NnsSelAll), NnsMaxByte counts
' Shift_JIS bytes.
Imports System.Text

Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        Public Enum USE_MODE
            USE_NUM
            USE_CHAR
            USE_DATE
        End Enum

        Public Enum CHAR_MODE
            CHAR_HAN
        End Enum

        ''' <summary>Turns the exit checks of every box on; the form sets it once it is shown.</summary>
        Public Shared NnsExitCheckSh As Boolean

        Private Shared ReadOnly mobjShift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
        Private ReadOnly mtipMsg As New ToolTip

        Public Property NnsMode As USE_MODE
        Public Property NnsCharMode As CHAR_MODE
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

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If NnsExitCheck AndAlso NnsExitCheckSh Then
                NnsErrValue = Not fncValid()
                If NnsErrValue Then
                    mtipMsg.Show(NnsMsg, Me, 0, Height, 3000)
                Else
                    mtipMsg.Hide(Me)
                End If
            End If
            MyBase.OnLostFocus(e)
        End Sub

        ''' <summary>Empty text passes; a number or date box needs a number in range.</summary>
        Private Function fncValid() As Boolean
            Dim strText As String = Text
            If NnsMode = USE_MODE.USE_DATE Then strText = strText.Replace("/", "")
            If strText = "" OrElse NnsMode = USE_MODE.USE_CHAR Then Return True
            Dim decValue As Decimal
            If Not Decimal.TryParse(strText, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, decValue) Then Return False
            If decValue < 0 AndAlso Not Nnsﾏｲﾅｽ Then Return False
            Return decValue >= NnsMinValue AndAlso decValue <= NnsMaxValue
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus AndAlso FindForm() IsNot Nothing Then
                e.SuppressKeyPress = True
                FindForm().SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If NnsMaxByte > 0 AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim strAfter As String = Text.Remove(SelectionStart, SelectionLength) & e.KeyChar
                If mobjShift_JIS.GetByteCount(strAfter) > NnsMaxByte Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If NnsSelAll Then SelectAll()
        End Sub
    End Class

End Namespace

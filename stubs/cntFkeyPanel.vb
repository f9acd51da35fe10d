' Stand-in for the maker's function-key bar (cntFkeyPanel): twelve key buttons and a message line.
' Row 1 shows keys 1 to 12, row 2 (while Shift is held) keys 13 to 24 in the same places. A key
' pressed or clicked raises cntFkey_Down only when it is enabled.
Namespace cntFkeyPanel

    Public Class cntFkeyPanel
        Inherits UserControl

        Public Enum enumSW
            b5 = 5
        End Enum

        Public Const cntFncF1 As Integer = 1
        Public Const cntFncF3 As Integer = 3
        Public Const cntFncF6 As Integer = 6
        Public Const cntFncF11 As Integer = 11
        Public Const cntFncF12 As Integer = 12
        Public Const cntFncF13 As Integer = 13
        Public Const cntFncF17 As Integer = 17

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String

        Public Event cntFkey_Down(ByVal e As Integer)

        Private ReadOnly mbtnKey(12) As Button
        Private ReadOnly mlblMsg As New Label With {.Dock = DockStyle.Top, .Height = 30, .ForeColor = Color.Red, .TextAlign = ContentAlignment.MiddleCenter}
        ''' <summary>0 while keys 1 to 12 are shown, 12 while keys 13 to 24 are.</summary>
        Private mintRow As Integer

        Public Sub New()
            Controls.Add(mlblMsg)
            For intKey As Integer = 1 To 12
                mbtnKey(intKey) = New Button With {.Tag = intKey, .TabStop = False, .Top = 34, .Height = 56, .Visible = False}
                AddHandler mbtnKey(intKey).Click, Sub(sender As Object, e As EventArgs) cntFkey_Down_Chk(CInt(CType(sender, Button).Tag))
                Controls.Add(mbtnKey(intKey))
            Next
        End Sub

        Public Sub mcntFP_Init()
            For intKey As Integer = 0 To 24
                mcntFPintF_FUNC(intKey) = False
                mcntFPstrL_NAME(intKey) = ""
                mcntFPstrB_NAME(intKey) = ""
                mcntFPcolBColor(intKey) = SystemColors.Control
                mcntFPcolFColor(intKey) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
        End Sub

        ''' <summary>1: keys 1 to 12; 2: keys 13 to 24; 5: the message line.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1, 2
                    mintRow = (intMode - 1) * 12
                    Dim intWidth As Integer = (ClientSize.Width - 16) \ 12
                    For intKey As Integer = 1 To 12
                        Dim intSlot As Integer = intKey + mintRow
                        With mbtnKey(intKey)
                            .SetBounds((intKey - 1) * intWidth + (intKey - 1) \ 4 * 8, .Top, intWidth - 3, .Height)
                            .Text = mcntFPstrL_NAME(intSlot) & vbCrLf & mcntFPstrB_NAME(intSlot)
                            .BackColor = mcntFPcolBColor(intSlot)
                            .ForeColor = mcntFPcolFColor(intSlot)
                            .Enabled = mcntFPintF_FUNC(intSlot)
                            .Visible = mcntFPstrB_NAME(intSlot) <> ""
                        End With
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
            End Select
        End Sub

        ''' <summary>Raises cntFkey_Down for key n of the row shown, when that key is enabled.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            Dim intSlot As Integer = intKey + mintRow
            If intSlot < 1 OrElse intSlot > 24 Then Exit Sub
            If mcntFPintF_FUNC(intSlot) Then RaiseEvent cntFkey_Down(intSlot)
        End Sub
    End Class

End Namespace

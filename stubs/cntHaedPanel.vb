' Stand-in for the maker's header bar (cntHeadPanel): title, program id, version, store, terminal,
' staff code and staff name in mcntHP_NAME(0 to 9), shown by mcntHP_Disp.
Namespace cntHaedPanel

    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(9) As String

        Private ReadOnly mlblTitle As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold)}
        Private ReadOnly mlblLine As New Label With {.Dock = DockStyle.Top, .Height = 24}

        Public Sub New()
            Controls.Add(mlblLine)
            Controls.Add(mlblTitle)
        End Sub

        Public Sub mcntHP_Init()
            For intIdx As Integer = 0 To 9
                mcntHP_NAME(intIdx) = ""
            Next
        End Sub

        Public Sub mcntHP_Disp()
            mlblTitle.Text = mcntHP_NAME(0)
            mlblLine.Text = String.Join("  ", mcntHP_NAME, 1, 9)
        End Sub
    End Class

End Namespace

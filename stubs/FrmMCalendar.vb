' Stand-in for the maker's calendar dialog (FrmMCalendar): a month calendar; picking a day sets
' mblnOutFlag and mdtmOutDate and closes, Escape closes with mblnOutFlag False.
Namespace FrmMCalendar

    Public Class mFrmMCalendar
        Inherits Form

        Public mclMCalender1 As New MonthCalendar With {.MaxSelectionCount = 1}
        Public mblnOutFlag As Boolean
        Public mdtmOutDate As Date

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.Manual
            KeyPreview = True
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            Controls.Add(mclMCalender1)
            AddHandler mclMCalender1.DateSelected, AddressOf mclMCalender1_DateSelected
        End Sub

        Private Sub mclMCalender1_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            mdtmOutDate = e.Start
            mblnOutFlag = True
            Close()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace

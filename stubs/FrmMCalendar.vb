' Stand-in for the maker's calendar dialog (FrmMCalendar): a month calendar; picking a day (a click,
' or Enter on the day the arrow keys select, shown under the calendar) sets mblnOutFlag and
' mdtmOutDate and closes, Escape closes with mblnOutFlag False.
Namespace FrmMCalendar

    Public Class mFrmMCalendar
        Inherits Form

        Public mclMCalender1 As New MonthCalendar With {.MaxSelectionCount = 1}
        Public mblnOutFlag As Boolean
        Public mdtmOutDate As Date

        Private ReadOnly mlblDay As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.Manual
            KeyPreview = True
            Controls.Add(mclMCalender1)
            Controls.Add(mlblDay)
            ClientSize = New Size(mclMCalender1.Width, mclMCalender1.Height + mlblDay.Height)
            AddHandler mclMCalender1.DateSelected, Sub(sender As Object, e As DateRangeEventArgs) subPick(e.Start)
            AddHandler mclMCalender1.DateChanged, Sub(sender As Object, e As DateRangeEventArgs) mlblDay.Text = e.Start.ToString("yyyy/MM/dd")
        End Sub

        Private Sub subPick(ByVal dtmDay As Date)
            mdtmOutDate = dtmDay
            mblnOutFlag = True
            Close()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Escape Then
                Close()
            ElseIf e.KeyCode = Keys.Enter Then
                subPick(mclMCalender1.SelectionStart)
            End If
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            mlblDay.Text = mclMCalender1.SelectionStart.ToString("yyyy/MM/dd")
        End Sub
    End Class

End Namespace

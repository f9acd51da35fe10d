' Lets the user enter from/to code ranges for staff and department, pick dates from a calendar
' pop-up, and confirm the operator, all in a partial form class that works through shared globals.
' Each LostFocus handler fills blank fields with defaults, looks up the display name and checks
' that From does not exceed To. gblnERR_On, gblnChk_Cancel and gblnFromTo pass state between the
' handlers. KeyDown sets gblnFromTo and the next From LostFocus consumes it. A field that reports
' its own error sets gblnChk_Cancel, and the next LostFocus handler then skips validation. The
' subGet*NM routines must build the keyed name tables before any name lookup or combo selection
' uses them.
Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form


#Region " 担当者 イベント "

    Private Sub txt担当者F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt担当者F.LostFocus
        'LostFocusの時点でのコントロールを保持
        gblnERR_On = False
        ' Records the form's active control at the moment this box loses focus, before any
        ' validation moves focus again.
        gconCONTROL = Me.ActiveControl

        ' Validation is skipped if the previous field left gblnChk_Cancel set or this box reports
        ' its own error, so one bad entry does not start a chain of messages.
        If Not (gblnChk_Cancel Or txt担当者F.NnsErrValue) Then
            ' A blank From box is filled with the configured initial From code, and the error flag
            ' is raised for that case.
            If txt担当者F.Text = vbNullString Then
                txt担当者F.Text = CStr(gudt項目Data(C_担当者).mlngInitFrom)
                gblnERR_On = True
            End If

            ' The lookup reads shared staff data, so it depends on that data being loaded first.
            lbl担当者F.Text = fncTanto_Nm_Get(CInt(txt担当者F.Text))

            ' gblnFromTo is set only by txt担当者F_KeyDown when Enter is pressed with a non-zero code
            ' and copying is enabled, so the From code and name are mirrored into the To fields.
            If gblnFromTo = True Then
                txt担当者T.Text = txt担当者F.Text
                lbl担当者T.Text = lbl担当者F.Text
            End If
        End If

        ' The copy request is single-use: it is cleared whether or not validation ran, and this
        ' box's error state becomes the skip flag for the next handler.
        gblnFromTo = False
        gblnChk_Cancel = txt担当者F.NnsErrValue
    End Sub

    Private Sub txt担当者T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt担当者T.DoubleClick
        subタグ処理()
    End Sub

    Private Sub txt担当者T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt担当者T.LostFocus
        'LostFocusの時点でのコントロールを保持
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' The To box uses the same skip rule as the From box.
        If Not (gblnChk_Cancel Or txt担当者T.NnsErrValue) Then
            If txt担当者T.Text = vbNullString Then
                ' A blank To box gets the initial To code and keeps focus, so the user stays on
                ' it.
                txt担当者T.Text = CStr(gudt項目Data(C_担当者).mlngInitTo)
                txt担当者T.Focus()
                gblnERR_On = True
            End If

            ' Both codes are compared as integers, not as strings. For example, From "120" and To
            ' "50" gives 120 > 50, so message 16,16 is shown, focus returns to the To box and the
            ' error flag stays set.
            If CInt(txt担当者F.Text) > CInt(txt担当者T.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt担当者T.Focus()
                    gblnERR_On = True
                End With
            Else
                ' For a valid range the To name is filled in, and the message area is cleared by
                ' passing an empty string with the same display slot 5.
                lbl担当者T.Text = fncTanto_Nm_Get(CInt(txt担当者T.Text))
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = txt担当者T.NnsErrValue
    End Sub

    Private Sub txt担当者F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt担当者F.KeyDown
        With gudt項目Data(C_担当者)
            ' The From-to-To copy is armed only when all four guards pass. Text such as "0" or
            ' "abc" gives Val 0, so no copy happens.
            If .mintCopyFlag <> 1 Then Exit Sub
            If e.KeyCode <> Windows.Forms.Keys.Enter Then Exit Sub
            If txt担当者F.Text = vbNullString Then Exit Sub
            If Val(txt担当者F.Text) = 0 Then Exit Sub
            gblnFromTo = True
        End With
    End Sub

    Private Sub lbl担当者_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl担当者.MouseClick
        ' The label click is handled only when mintToTxtFlag is not 1. It makes the From box
        ' active so that subタグ処理 reads that box's Tag.
        If gudt項目Data(C_担当者).mintToTxtFlag <> 1 Then Me.ActiveControl = txt担当者F : subタグ処理()
    End Sub

    Private Sub cbo担当者F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者F.DropDown
        ' While the list is open, the combo is moved to offset C_Left_A and widened to
        ' C_ComboBoxWidth, showing at most 10 rows.
        Me.cbo担当者F.SetBounds(gudt項目Data(C_担当者).mintPosX + C_Left_A, gudt項目Data(C_担当者).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo担当者F.MaxDropDownItems = 10
    End Sub

    Private Sub cbo担当者F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者F.DropDownClosed
        ' On close, the combo returns to its original width at offset C_Left_B, and focus moves to
        ' the To box.
        Me.cbo担当者F.SetBounds(gudt項目Data(C_担当者).mintPosX + C_Left_B, gudt項目Data(C_担当者).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo担当者F.Refresh()
        Me.txt担当者T.Focus()
    End Sub

    Private Sub cbo担当者T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者T.DropDown
        Me.cbo担当者T.SetBounds(gudt項目Data(C_担当者).mintPosX + C_Left_D, gudt項目Data(C_担当者).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo担当者T.MaxDropDownItems = 10
    End Sub

    Private Sub cbo担当者T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者T.DropDownClosed
        Me.cbo担当者T.SetBounds(gudt項目Data(C_担当者).mintPosX + C_Left_E, gudt項目Data(C_担当者).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo担当者T.Refresh()
        Me.txt担当者T.Focus()
        ' After focusing the To box, focus is advanced once more along the tab order, wrapping and
        ' including nested controls, so the To combo closes onto the control after the To box.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    Private Sub cbo担当者F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者F.SelectionChangeCommitted
        Dim drwTanto As System.Data.DataRow

        ' SelectedIndex is used as a row index into gdtbTanto, so the combo items must be in the
        ' same order as the table rows.
        drwTanto = gdtbTanto.Rows(cbo担当者F.SelectedIndex)
        ' The "####0" format writes the code with no padding, so a code of 7 becomes "7".
        Me.txt担当者F.Text = Format(CInt(drwTanto("CD")), "####0")
        lbl担当者F.Text = fncTanto_Nm_Get(CInt(drwTanto("CD")))

        With gudt項目Data(C_担当者)
            ' With copying enabled, a From pick also fills the To code and name at once, without
            ' waiting for a LostFocus.
            If .mintCopyFlag = 1 Then
                txt担当者T.Text = txt担当者F.Text
                lbl担当者T.Text = lbl担当者F.Text
            End If
        End With
    End Sub

    Private Sub cbo担当者T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo担当者T.SelectionChangeCommitted
        Dim drwTanto As System.Data.DataRow

        drwTanto = gdtbTanto.Rows(cbo担当者T.SelectedIndex)
        Me.txt担当者T.Text = Format(CInt(drwTanto("CD")), "####0")
        lbl担当者T.Text = fncTanto_Nm_Get(CInt(drwTanto("CD")))
    End Sub

    ''' <summary>
    ''' Confirms the operator code held in header slot 8 for the current company. When blnCheck is
    ''' True and the staff record has a non-zero password, the password dialog must match first.
    ''' Every path ends at Chk_Cancel, which redisplays the header and clears the skip flag.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        Dim lngTanto As Long

        Dim blnReturn As Boolean
        ' The error flag starts raised and is cleared only inside subTANTO_OK, so every rejection
        ' path leaves it True.
        gblnERR_On = True

        ' A pending skip flag jumps straight to the shared exit, without checking.
        If gblnChk_Cancel = True Then GoTo Chk_Cancel

        lngTanto = CLng(CntHP.mcntHP_NAME(8))

        gobjTanto.mintKAISYA = gintIni会社
        gobjTanto.mlngCD = CInt(lngTanto)
        blnReturn = gobjTanto.fncTANTO_Check()

        If blnReturn = True Then
            ' With blnCheck False the password is not checked. A stored password of 0 is also
            ' accepted without the dialog.
            If blnCheck = False Then
                subTANTO_OK(lngTanto)
            ElseIf gobjTanto.mintPassWord = 0 Then
                subTANTO_OK(lngTanto)
            Else
                gobjPassWord.ShowDialog()
                ' The password dialog's value is compared directly with the staff record's
                ' password. On a mismatch, message 32 is shown in a box and subHome_Key_Down(0) is
                ' called.
                If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                    subTANTO_OK(lngTanto)
                Else
                    gobjCommDB.FncGET_MSG(32, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, Nothing)
                    gblnERR_On = True
                    subHome_Key_Down(0)
                End If
            End If
        Else
            ' For an unknown code, the name slot is set to the unregistered-staff text, and
            ' subHome_Key_Down(0) is called just as for a wrong password.
            CntHP.mcntHP_NAME(9) = "担当者未登録"
            gblnERR_On = True
            subHome_Key_Down(0)
        End If

Chk_Cancel:
        CntHP.mcntHP_Disp()
        gblnChk_Cancel = False
    End Sub

    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        ' Writes the accepted code and name into header slots 8 and 9, and stores the code and
        ' level in the session globals.
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "#0")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name

        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel

        gblnERR_On = False
        ' Focus goes to the shop From box, or to the next tab stop after it when that box is
        ' disabled.
        If txt店舗F.Enabled = True Then
            txt店舗F.Focus()
        Else
            Me.SelectNextControl(txt店舗F, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Returns the department name for a code, or Nothing when the department item's mintFlag is
    ''' not 1 or the code has no row. Rows.Find needs the primary key set by subGetBumonNM.
    ''' </summary>
    Public Function fncBumon_Nm_Get(ByVal intCd As Integer) As String

        Dim strBumon_Nm As String = Nothing
        Dim drwBumon As DataRow
        Dim objkey(0) As Object

        '項目名称を取得
        If gudt項目Data(C_部門).mintFlag = 1 Then

            objkey(0) = intCd

            drwBumon = gdtbBumon.Rows.Find(objkey)

            If drwBumon Is Nothing = False Then
                strBumon_Nm = drwBumon("NM").ToString
            End If
        End If

        fncBumon_Nm_Get = strBumon_Nm

    End Function

    Private Sub txt部門F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門F.DoubleClick
        subタグ処理()
    End Sub

    Private Sub txt部門F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門F.LostFocus
        'LostFocusの時点でのコントロールを保持
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' Handles the department From field with the same default, lookup, copy and skip-flag
        ' rules as the staff From field.
        If Not (gblnChk_Cancel Or txt部門F.NnsErrValue) Then
            If txt部門F.Text = vbNullString Then
                txt部門F.Text = CStr(gudt項目Data(C_部門).mlngInitFrom)
                gblnERR_On = True
            End If

            lbl部門F.Text = fncBumon_Nm_Get(CInt(txt部門F.Text))

            If gblnFromTo = True Then
                txt部門T.Text = txt部門F.Text
                lbl部門T.Text = lbl部門F.Text
            End If
        End If

        gblnFromTo = False
        gblnChk_Cancel = txt部門F.NnsErrValue
    End Sub

    Private Sub txt部門T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門T.DoubleClick
        subタグ処理()
    End Sub

    Private Sub txt部門T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門T.LostFocus
        'LostFocusの時点でのコントロールを保持
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' Handles the department To field with the same default and From ≤ To check as the staff
        ' To field.
        If Not (gblnChk_Cancel Or txt部門T.NnsErrValue) Then
            If txt部門T.Text = vbNullString Then
                txt部門T.Text = CStr(gudt項目Data(C_部門).mlngInitTo)
                txt部門T.Focus()
                gblnERR_On = True
            End If

            If CInt(txt部門F.Text) > CInt(txt部門T.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt部門T.Focus()
                    gblnERR_On = True
                End With
            Else
                lbl部門T.Text = fncBumon_Nm_Get(CInt(txt部門T.Text))
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = txt部門T.NnsErrValue
    End Sub

    Private Sub txt部門F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt部門F.KeyDown
        With gudt項目Data(C_部門)
            If .mintCopyFlag <> 1 Then Exit Sub
            If e.KeyCode <> Windows.Forms.Keys.Enter Then Exit Sub
            If txt部門F.Text = vbNullString Then Exit Sub
            If Val(txt部門F.Text) = 0 Then Exit Sub
            gblnFromTo = True
        End With
    End Sub

    Private Sub lbl部門_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl部門.MouseClick
        If gudt項目Data(C_部門).mintToTxtFlag <> 1 Then Me.ActiveControl = txt部門F : subタグ処理()
    End Sub

    Private Sub cbo部門F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.DropDown
        Me.cbo部門F.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_A, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo部門F.MaxDropDownItems = 10
    End Sub

    Private Sub cbo部門F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.DropDownClosed
        Me.cbo部門F.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_B, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo部門F.Refresh()
        Me.txt部門T.Focus()
    End Sub

    Private Sub cbo部門T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.DropDown
        Me.cbo部門T.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_D, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo部門T.MaxDropDownItems = 10
    End Sub

    Private Sub cbo部門T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.DropDownClosed
        Me.cbo部門T.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_E, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo部門T.Refresh()
        Me.txt部門T.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    Private Sub cbo部門F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門F.SelectionChangeCommitted
        Dim drwBumon As System.Data.DataRow

        ' As with staff, the combo index must match the row order of gdtbBumon.
        drwBumon = gdtbBumon.Rows(cbo部門F.SelectedIndex)
        Me.txt部門F.Text = Format(CInt(drwBumon("CD")), "####0")
        lbl部門F.Text = fncBumon_Nm_Get(CInt(drwBumon("CD")))

        With gudt項目Data(C_部門)
            If .mintCopyFlag = 1 Then
                txt部門T.Text = txt部門F.Text
                lbl部門T.Text = lbl部門F.Text
            End If
        End With
    End Sub

    Private Sub cbo部門T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門T.SelectionChangeCommitted
        Dim drwBumon As System.Data.DataRow

        drwBumon = gdtbBumon.Rows(cbo部門T.SelectedIndex)
        Me.txt部門T.Text = Format(CInt(drwBumon("CD")), "####0")
        lbl部門T.Text = fncBumon_Nm_Get(CInt(drwBumon("CD")))
    End Sub

#End Region


#Region "カレンダーの処理"

    Private Sub subCalender_Syori()
        Dim intTag As Integer
        Dim Ctext As TextBox = Nothing

        Dim cntFrmMCalendar As New FrmMCalendar.mFrmMCalendar
        With cntFrmMCalendar

            'カレンダーの週開始曜日

            Select Case gintIni週開始曜日

                Case 1
                    .mclMCalender1.FirstDayOfWeek = Day.Sunday

                Case 2
                    .mclMCalender1.FirstDayOfWeek = Day.Monday

                Case 3
                    .mclMCalender1.FirstDayOfWeek = Day.Tuesday

                Case 4
                    .mclMCalender1.FirstDayOfWeek = Day.Wednesday

                Case 5
                    .mclMCalender1.FirstDayOfWeek = Day.Thursday

                Case 6
                    .mclMCalender1.FirstDayOfWeek = Day.Friday

                Case 7
                    .mclMCalender1.FirstDayOfWeek = Day.Saturday
            End Select

            ' The active control's Tag picks the date field: 19 and 20 are the registration From
            ' and To, and 21 and 22 are the last-sale From and To.
            intTag = CInt(Me.ActiveControl.Tag)

            Select Case intTag
                Case 19
                    .Top = gudt項目Data(C_登録日付).mintPosY + C_Top_A
                    .Left = gudt項目Data(C_登録日付).mintPosX + C_Left_B
                    ' The slashes are removed, the digits are read as an integer and reformatted
                    ' as 0000/00/00. For example, "12345678" becomes "1234/56/78", which is not a
                    ' date, so the calendar starts at gintSTART_Date. Text with no digits makes
                    ' CInt throw instead.
                    If IsDate(Format(CInt(Replace(txt登録日付F.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = CDate(Format(CInt(Replace(txt登録日付F.Text, "/", "")), "0000/00/00"))
                    Else
                        .mclMCalender1.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
                    End If
                    .Text = "年月日の選択"
                    Ctext = Me.txt登録日付F

                Case 20
                    .Top = gudt項目Data(C_登録日付).mintPosY + C_Top_A
                    .Left = gudt項目Data(C_登録日付).mintPosX + C_Left_E
                    If IsDate(Format(CInt(Replace(txt登録日付T.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = CDate(Format(CInt(Replace(txt登録日付T.Text, "/", "")), "0000/00/00"))
                    Else
                        .mclMCalender1.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
                    End If
                    .Text = "年月日の選択"
                    Ctext = Me.txt登録日付T

                Case 21
                    .Top = gudt項目Data(C_最終売上).mintPosY + C_Top_A
                    .Left = gudt項目Data(C_最終売上).mintPosX + C_Left_B
                    If IsDate(Format(CInt(Replace(txt最終売上F.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = CDate(Format(CInt(Replace(txt最終売上F.Text, "/", "")), "0000/00/00"))
                    Else
                        .mclMCalender1.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
                    End If
                    .Text = "年月日の選択"
                    Ctext = Me.txt最終売上F

                Case 22
                    .Top = gudt項目Data(C_最終売上).mintPosY + C_Top_A
                    .Left = gudt項目Data(C_最終売上).mintPosX + C_Left_E
                    If IsDate(Format(CInt(Replace(txt最終売上T.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = CDate(Format(CInt(Replace(txt最終売上T.Text, "/", "")), "0000/00/00"))
                    Else
                        .mclMCalender1.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
                    End If
                    .Text = "年月日の選択"
                    Ctext = Me.txt最終売上T

            End Select

            ' For tags 19 to 22 this places the pop-up just under the text box in screen
            ' coordinates, which replaces the Top and Left set above.
            If Ctext Is Nothing = False Then
                .Location = Ctext.PointToScreen(New Point(0, Ctext.Height))
            End If

            .ShowDialog()

            ' When the user picks a date, it is written into the field. Otherwise focus just moves
            ' past the field the pop-up was opened for.
            If cntFrmMCalendar.mblnOutFlag = True Then
                mclMCalender_Get(cntFrmMCalendar.mdtmOutDate)
            Else
                Select Case intTag
                    Case 19
                        Me.SelectNextControl(Me.txt登録日付F, True, True, True, True)
                    Case 20
                        Me.SelectNextControl(Me.txt登録日付T, True, True, True, True)
                    Case 21
                        Me.SelectNextControl(Me.txt最終売上F, True, True, True, True)
                    Case 22
                        Me.SelectNextControl(Me.txt最終売上T, True, True, True, True)
                End Select
            End If

        End With
        ' The pop-up is created anew on each call and disposed here once its result has been read.
        cntFrmMCalendar.Dispose()
        cntFrmMCalendar = Nothing
        Refresh()

    End Sub
    ''' <summary>
    ''' Depends on the active control still being the date box that opened the calendar, because its
    ''' Tag chooses which box gets the date. The date is written as yyyy/MM/dd, and focus then moves
    ''' to the next control.
    ''' </summary>
    Private Sub mclMCalender_Get(ByVal dtmOutdate As Date)
        Select Case CInt(Me.ActiveControl.Tag)
            Case 19
                Me.txt登録日付F.Text = Format(dtmOutdate, "yyyy/MM/dd")
                Me.SelectNextControl(Me.txt登録日付F, True, True, True, True)
            Case 20
                Me.txt登録日付T.Text = Format(dtmOutdate, "yyyy/MM/dd")
                Me.SelectNextControl(Me.txt登録日付T, True, True, True, True)
            Case 21
                Me.txt最終売上F.Text = Format(dtmOutdate, "yyyy/MM/dd")
                Me.SelectNextControl(Me.txt最終売上F, True, True, True, True)
            Case 22
                Me.txt最終売上T.Text = Format(dtmOutdate, "yyyy/MM/dd")
                Me.SelectNextControl(Me.txt最終売上T, True, True, True, True)
        End Select
    End Sub


#End Region

    Public Sub subタグ処理()
        ' Stores the active control's Tag in mintTag and passes it to subHome_Key_Down, which
        ' makes that Tag the field number to act on.
        mintTag = CInt(Me.ActiveControl.Tag)
        subHome_Key_Down(mintTag)
    End Sub


    Private Sub subGetTenpoNM()
        ' Builds an Int32 primary key column CD and a string column NM, then fills them for the
        ' current company. The key makes Rows.Find work. Each table must be set up only once,
        ' since adding a second CD column throws.
        Dim ArPKey(0) As System.Data.DataColumn
        ArPKey(0) = gdtbTenpo.Columns.Add("CD", GetType(System.Int32))
        gdtbTenpo.PrimaryKey = ArPKey
        gdtbTenpo.Columns.Add("NM", GetType(String))
        With gobjTenpo
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With
    End Sub

    Private Sub subGetBumonNM()
        ' Builds the department name table the same way. fncBumon_Nm_Get and the department combos
        ' read it.
        Dim ArPKey(0) As System.Data.DataColumn
        ArPKey(0) = gdtbBumon.Columns.Add("CD", GetType(System.Int32))
        gdtbBumon.PrimaryKey = ArPKey
        gdtbBumon.Columns.Add("NM", GetType(String))
        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBumon)
        End With
    End Sub

    Private Sub subGetSiireNM()
        ' Builds the supplier name table with the same CD key and NM name columns for the current
        ' company.
        Dim ArPKey(0) As System.Data.DataColumn
        ArPKey(0) = gdtbSiire.Columns.Add("CD", GetType(System.Int32))
        gdtbSiire.PrimaryKey = ArPKey
        gdtbSiire.Columns.Add("NM", GetType(String))
        With gobjSiire
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSiire)
        End With
    End Sub

    Private Sub subGetMakerNM()
        ' Builds the maker name table with the same CD key and NM name columns for the current
        ' company.
        Dim ArPKey(0) As System.Data.DataColumn
        ArPKey(0) = gdtbMaker.Columns.Add("CD", GetType(System.Int32))
        gdtbMaker.PrimaryKey = ArPKey
        gdtbMaker.Columns.Add("NM", GetType(String))
        With gobjMaker
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbMaker)
        End With
    End Sub
End Class

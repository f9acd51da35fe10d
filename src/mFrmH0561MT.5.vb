' Turns split definition records into the shared item and radio-group tables, and handles input
' for paired From/To fields on this form: txt免税区分, txt季節, txt最終売上 and txt登録日付. The global table
' gudt項目Data, filled by sub各項目定義変換処理, drives the handlers: mintFlag enables name lookup,
' mintCopyFlag enables From-to-To copying, mintToTxtFlag gates label clicks, mlngInitFrom and
' mlngInitTo fill blank fields, and mintPosX and mintPosY place the combo boxes. Handlers pass
' state through the globals gblnFromTo, gblnChk_Cancel, gblnERR_On and gconCONTROL. The order
' matters: an Enter KeyDown on a From box sets gblnFromTo, and the From box's next LostFocus uses
' it and clears it. gblnChk_Cancel carries one box's error state into the next LostFocus handler.
Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills radio-group entry intI from one split record, using fields 1 to 30. Element 0 is not
    ''' read, so the array needs at least 31 elements or the indexing throws. Fields 7 to 30 form
    ''' six groups of four: a flag, an X position, a Y position and a caption, starting at 7, 11,
    ''' 15, 19, 23 and 27.
    ''' </summary>
    Private Sub subラジオボックス定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        With gudtラジオボックス項目Data(intI)
            .mintFlag = CInt(strData(1))
            .mstrGbxNm = strData(2)
            .mintLocationX = CInt(strData(3))
            .mintLocationY = CInt(strData(4))
            .mintSizeWidth = CInt(strData(5))
            .mintSizeHeight = CInt(strData(6))
            .mblnchkNm1Flag = CBool(strData(7))
            .mintchkNm1_X = CInt(strData(8))
            .mintchkNm1_Y = CInt(strData(9))
            .mstrchkNm1 = strData(10)

            .mblnchkNm2Flag = CBool(strData(11))
            .mintchkNm2_X = CInt(strData(12))
            .mintchkNm2_Y = CInt(strData(13))
            .mstrchkNm2 = strData(14)

            .mblnchkNm3Flag = CBool(strData(15))
            .mintchkNm3_X = CInt(strData(16))
            .mintchkNm3_Y = CInt(strData(17))
            .mstrchkNm3 = strData(18)

            .mblnchkNm4Flag = CBool(strData(19))
            .mintchkNm4_X = CInt(strData(20))
            .mintchkNm4_Y = CInt(strData(21))
            .mstrchkNm4 = strData(22)

            .mblnchkNm5Flag = CBool(strData(23))
            .mintchkNm5_X = CInt(strData(24))
            .mintchkNm5_Y = CInt(strData(25))
            .mstrchkNm5 = strData(26)

            .mblnchkNm6Flag = CBool(strData(27))
            .mintchkNm6_X = CInt(strData(28))
            .mintchkNm6_Y = CInt(strData(29))
            .mstrchkNm6 = strData(30)

            ' Only the first group whose flag field equals 2 gets its _Chk member set, because the
            ' ElseIf chain stops there. For example, if fields 7, 11 and 15 are "1", "2" and "2",
            ' only mblnchkNm2_Chk becomes True. Other _Chk members are not reset, so they keep
            ' whatever they held before. A flag of 2 also makes the group's Flag member True,
            ' since CBool treats any nonzero number as True.
            If CInt(strData(7)) = 2 Then
                .mblnchkNm1_Chk = True
            ElseIf CInt(strData(11)) = 2 Then
                .mblnchkNm2_Chk = True
            ElseIf CInt(strData(15)) = 2 Then
                .mblnchkNm3_Chk = True
            ElseIf CInt(strData(19)) = 2 Then
                .mblnchkNm4_Chk = True
            ElseIf CInt(strData(23)) = 2 Then
                .mblnchkNm5_Chk = True
            ElseIf CInt(strData(27)) = 2 Then
                .mblnchkNm6_Chk = True
            End If

        End With

    End Sub


    ''' <summary>
    ''' Fills item-definition entry intI from one split record, using fields 1 to 18. Each CInt or
    ''' CLng throws InvalidCastException if its field is not numeric. The caption and memo fields
    ''' are trimmed, but mstrNoteContents (field 11) is stored untrimmed.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        With gudt項目Data(intI)
            .mstrName = strData(1).Trim
            .mintFlag = CInt(strData(2))
            .mintKey = CInt(strData(3))
            .mintPosX = CInt(strData(4))
            .mintPosY = CInt(strData(5))
            .mintIndex = CInt(strData(6))
            .mintTabStop = CInt(strData(7))
            .mintHome = CInt(strData(8))
            .mintOrder = CInt(strData(9))
            .mintNoteFlag = CInt(strData(10))
            .mstrNoteContents = strData(11)
            .mintToTxtFlag = CInt(strData(12))
            ' For items whose initial From/To values are text (C_品番, C_メーカー名称, C_カラー名称, C_サイズ名称),
            ' fields 13 and 14 are stored as trimmed strings. Every other item parses them as Long
            ' into mlngInitFrom and mlngInitTo. The LostFocus handlers read those Long values to
            ' fill blank boxes.
            Select Case intI
                Case C_品番, C_メーカー名称, C_カラー名称, C_サイズ名称
                    .mstrInitFrom = strData(13).Trim
                    .mstrInitTo = strData(14).Trim
                Case Else
                    .mlngInitFrom = CLng(strData(13))
                    .mlngInitTo = CLng(strData(14))
            End Select
            .mintNnsMaxByte = CInt(strData(15))
            .mintCopyFlag = CInt(strData(16))
            .mstrMemo1 = strData(17).Trim
            .mstrMemo2 = strData(18).Trim
        End With

    End Sub

    ''' <summary>
    ''' Returns the NM column of the gdtbMenzei row whose primary key equals intCd. It returns
    ''' Nothing if the item's mintFlag is not 1 or if no row matches, so the label it feeds ends up
    ''' blank. DataRowCollection.Find needs the table to have a primary key, and the one-element
    ''' array means a single-column key.
    ''' </summary>
    Public Function fncMenzei_Nm_Get(ByVal intCd As Integer) As String
        Dim drw As DataRow
        Dim ObjArray(0) As Object
        Dim strNm As String = Nothing

        If gudt項目Data(C_免税区分).mintFlag <> 1 Then
            Return strNm
        End If

        ObjArray(0) = intCd

        drw = gdtbMenzei.Rows.Find(ObjArray)

        If drw Is Nothing Then
            Return strNm
        End If

        strNm = drw.Item("NM").ToString
        Return strNm

    End Function

    Private Sub txt免税区分F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分F.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Validates the From box when it loses focus, then fills in its name label and, when asked,
    ''' copies it into the To box.
    ''' </summary>
    Private Sub txt免税区分F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分F.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' Skips all checks if the previous handler left gblnChk_Cancel set or this box reports
        ' NnsErrValue. Either way, the two lines after End If still run.
        If gblnChk_Cancel = True Or txt免税区分F.NnsErrValue = True Then
        Else
            ' A blank box is filled with the configured mlngInitFrom, and gblnERR_On is set so
            ' later code can see the box was filled automatically.
            If txt免税区分F.Text = Nothing Then
                txt免税区分F.Text = CStr(gudt項目Data(C_免税区分).mlngInitFrom)
                gblnERR_On = True
            End If

            lbl免税区分F.Text = fncMenzei_Nm_Get(CInt(txt免税区分F.Text))

            ' gblnFromTo is True only after an Enter KeyDown with a nonzero value. In that case
            ' both the code and its name are mirrored into the To box and its label.
            If gblnFromTo = True Then
                txt免税区分T.Text = txt免税区分F.Text
                lbl免税区分T.Text = lbl免税区分F.Text
            End If
        End If
        ' Cleared every time, so a single Enter causes at most one copy.
        gblnFromTo = False
        ' Passes this box's error state on, so the To box's LostFocus skips its range check while
        ' the From box is in error.
        gblnChk_Cancel = txt免税区分F.NnsErrValue

    End Sub


    Private Sub txt免税区分T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分T.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Validates the To box: fills it if blank, then requires From to be less than or equal to To.
    ''' The shared message slot shows message (16, 16) on failure and is cleared on success.
    ''' </summary>
    Private Sub txt免税区分T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分T.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt免税区分T.NnsErrValue = True Then
        Else
            ' A blank To box gets mlngInitTo and focus is sent back to it. The range check below
            ' still runs on the filled value.
            If txt免税区分T.Text = Nothing Then
                txt免税区分T.Text = CStr(gudt項目Data(C_免税区分).mlngInitTo)
                Me.txt免税区分T.Focus()
                gblnERR_On = True
            End If

            ' Compares the two codes as integers. For example, From 5 and To 3 fails because 5 >
            ' 3, while From 3 and To 5 passes. CInt throws if either box holds text that is not
            ' numeric.
            If CInt(txt免税区分F.Text) > CInt(txt免税区分T.Text) Then
                With gobjCommDB
                    ' The message text is updated only when FncGET_MSG returns True; otherwise the
                    ' previous mcntFPstrMsg stays and is shown by cntsubFP_Disp(5).
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt免税区分T.Focus()
                    gblnERR_On = True
                End With

            Else
                ' Only a valid range refreshes the To label and clears the message area.
                lbl免税区分T.Text = fncMenzei_Nm_Get(CInt(txt免税区分T.Text))
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If
        gblnChk_Cancel = txt免税区分T.NnsErrValue

    End Sub


    '****
    ' Keydownイベント
    '   Enterを押したときの処理
    '****
    Private Sub txt免税区分F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt免税区分F.KeyDown
        ' Enter is noted only for items configured with copy flag 1.
        If gudt項目Data(C_免税区分).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        ' Val returns 0 both for "0" and for text with no leading number, so neither sets
        ' gblnFromTo. A value such as "12" sets it, and the next LostFocus of the From box then
        ' copies the value.
        If e.KeyCode = Keys.Return Then        '0値の時を判断できるように。’98/03/18
            If txt免税区分F.Text = Nothing Then
                Exit Sub
            ElseIf Val(txt免税区分F.Text) = 0 Then
                Exit Sub
            Else
                gblnFromTo = True
            End If
        End If
    End Sub

    '****
    ' Clickイベント
    '****
    Private Sub lbl免税区分_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl免税区分.MouseClick
        ' When mintToTxtFlag is not 1, a click on the label acts like a double-click on the From
        ' box. ActiveControl is set first so that it names txt免税区分F when subタグ処理 runs.
        If gudt項目Data(C_免税区分).mintToTxtFlag <> 1 Then
            Me.ActiveControl = txt免税区分F
            Call subタグ処理()
        End If
    End Sub

    ''' <summary>
    ''' When the list opens, the combo box is moved to offset C_Left_A and widened to
    ''' C_ComboBoxWidth, with at most 10 visible items.
    ''' </summary>
    Private Sub cbo免税区分F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分F.DropDown
        Me.cbo免税区分F.SetBounds(gudt項目Data(C_免税区分).mintPosX + C_Left_A, gudt項目Data(C_免税区分).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo免税区分F.MaxDropDownItems = 10
    End Sub


    ''' <summary>
    ''' When the list closes, the box returns to offset C_Left_B and width C_ComboBoxWidth_Org, and
    ''' focus moves to the To text box.
    ''' </summary>
    Private Sub cbo免税区分F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分F.DropDownClosed
        Me.cbo免税区分F.SetBounds(gudt項目Data(C_免税区分).mintPosX + C_Left_B, gudt項目Data(C_免税区分).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo免税区分F.Refresh()
        Me.txt免税区分T.Focus()


    End Sub

    Private Sub cbo免税区分T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分T.DropDown
        Me.cbo免税区分T.SetBounds(gudt項目Data(C_免税区分).mintPosX + C_Left_D, gudt項目Data(C_免税区分).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo免税区分T.MaxDropDownItems = 10
    End Sub


    ''' <summary>
    ''' After restoring the To combo box, focus goes to txt免税区分T and then SelectNextControl moves
    ''' forward in tab order, so input continues past the To field.
    ''' </summary>
    Private Sub cbo免税区分T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分T.DropDownClosed
        Me.cbo免税区分T.SetBounds(gudt項目Data(C_免税区分).mintPosX + C_Left_E, gudt項目Data(C_免税区分).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo免税区分T.Refresh()
        Me.txt免税区分T.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Uses SelectedIndex as a row index into gdtbMenzei, so the combo's items must be in the same
    ''' order as the table's rows. The "####0" format prints at least one digit with no padding, so
    ''' a CD of 7 becomes "7".
    ''' </summary>
    Private Sub cbo免税区分F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分F.SelectionChangeCommitted
        Dim drw As DataRow

        drw = gdtbMenzei.Rows(cbo免税区分F.SelectedIndex)

        txt免税区分F.Text = Format(CInt(drw("CD")), "####0")
        lbl免税区分F.Text = fncMenzei_Nm_Get(CInt(drw("CD")))

        ' Unlike the text path, a combo selection copies into the To box right away when copy flag
        ' 1 is set, with no Enter needed.
        If gudt項目Data(C_免税区分).mintCopyFlag = 1 Then
            txt免税区分T.Text = txt免税区分F.Text
            lbl免税区分T.Text = lbl免税区分F.Text
        End If

    End Sub

    ''' <summary>
    ''' Sets only the To box and its label; the From side is left as it is.
    ''' </summary>
    Private Sub cbo免税区分T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo免税区分T.SelectionChangeCommitted
        Dim drw As DataRow

        drw = gdtbMenzei.Rows(cbo免税区分T.SelectedIndex)

        txt免税区分T.Text = Format(CInt(drw("CD")), "####0")
        lbl免税区分T.Text = fncMenzei_Nm_Get(CInt(drw("CD")))

    End Sub

    ''' <summary>
    ''' Works like fncMenzei_Nm_Get but uses gdtbKisetu and the C_季節 item flag. It returns Nothing
    ''' when lookup is disabled or the code is not found.
    ''' </summary>
    Public Function fncKisetu_Nm_Get(ByVal intCd As Integer) As String
        Dim drw As DataRow
        Dim ObjArray(0) As Object
        Dim strNm As String = Nothing

        If gudt項目Data(C_季節).mintFlag <> 1 Then
            Return strNm
        End If

        ObjArray(0) = intCd

        drw = gdtbKisetu.Rows.Find(ObjArray)

        If drw Is Nothing Then
            Return strNm
        End If

        strNm = drw.Item("NM").ToString
        Return strNm

    End Function

    Private Sub txt季節F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt季節F.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Same From-box flow as the txt免税区分F handler, using the C_季節 defaults and fncKisetu_Nm_Get for
    ''' the label.
    ''' </summary>
    Private Sub txt季節F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt季節F.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt季節F.NnsErrValue = True Then
        Else
            If txt季節F.Text = Nothing Then
                txt季節F.Text = CStr(gudt項目Data(C_季節).mlngInitFrom)
                gblnERR_On = True
            End If

            lbl季節F.Text = fncKisetu_Nm_Get(CInt(txt季節F.Text))

            If gblnFromTo = True Then
                txt季節T.Text = txt季節F.Text
                lbl季節T.Text = lbl季節F.Text
            End If
        End If
        gblnFromTo = False
        gblnChk_Cancel = txt季節F.NnsErrValue

    End Sub


    Private Sub txt季節T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt季節T.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Same To-box flow: fill a blank box with mlngInitTo, reject From &gt; To with message (16,
    ''' 16), and otherwise refresh the label and clear the message.
    ''' </summary>
    Private Sub txt季節T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt季節T.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt季節T.NnsErrValue = True Then
        Else
            If txt季節T.Text = Nothing Then
                txt季節T.Text = CStr(gudt項目Data(C_季節).mlngInitTo)
                Me.txt季節T.Focus()
                gblnERR_On = True
            End If

            ' Compared as integers; CInt throws on text that is not numeric.
            If CInt(txt季節F.Text) > CInt(txt季節T.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt季節T.Focus()
                    gblnERR_On = True
                End With

            Else
                lbl季節T.Text = fncKisetu_Nm_Get(CInt(txt季節T.Text))
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If
        gblnChk_Cancel = txt季節T.NnsErrValue

    End Sub


    '****
    ' Keydownイベント
    '   Enterを押したときの処理
    '****
    Private Sub txt季節F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt季節F.KeyDown
        ' Enter is noted only when copy flag 1 is set, and a zero or non-numeric Val leaves
        ' gblnFromTo unchanged.
        If gudt項目Data(C_季節).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Return Then        '0値の時を判断できるように。’98/03/18
            If txt季節F.Text = Nothing Then
                Exit Sub
            ElseIf Val(txt季節F.Text) = 0 Then
                Exit Sub
            Else
                gblnFromTo = True
            End If
        End If
    End Sub

    '****
    ' Clickイベント
    '****
    Private Sub lbl季節_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl季節.MouseClick
        ' Label clicks are redirected to the From box and subタグ処理 only when mintToTxtFlag is not
        ' 1.
        If gudt項目Data(C_季節).mintToTxtFlag <> 1 Then
            Me.ActiveControl = txt季節F
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo季節F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節F.DropDown
        Me.cbo季節F.SetBounds(gudt項目Data(C_季節).mintPosX + C_Left_A, gudt項目Data(C_季節).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo季節F.MaxDropDownItems = 10
    End Sub


    Private Sub cbo季節F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節F.DropDownClosed
        Me.cbo季節F.SetBounds(gudt項目Data(C_季節).mintPosX + C_Left_B, gudt項目Data(C_季節).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo季節F.Refresh()
        Me.txt季節T.Focus()


    End Sub

    Private Sub cbo季節T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節T.DropDown
        Me.cbo季節T.SetBounds(gudt項目Data(C_季節).mintPosX + C_Left_D, gudt項目Data(C_季節).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo季節T.MaxDropDownItems = 10
    End Sub


    ''' <summary>
    ''' Restores the To combo box, then moves focus one step past txt季節T in tab order.
    ''' </summary>
    Private Sub cbo季節T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節T.DropDownClosed
        Me.cbo季節T.SetBounds(gudt項目Data(C_季節).mintPosX + C_Left_E, gudt項目Data(C_季節).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cbo季節T.Refresh()
        Me.txt季節T.Focus()
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Row lookup by SelectedIndex assumes the combo items follow gdtbKisetu's row order. With copy
    ''' flag 1, the From code and name are mirrored into the To side.
    ''' </summary>
    Private Sub cbo季節F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節F.SelectionChangeCommitted
        Dim drw As DataRow

        drw = gdtbKisetu.Rows(cbo季節F.SelectedIndex)

        txt季節F.Text = Format(CInt(drw("CD")), "####0")
        lbl季節F.Text = fncKisetu_Nm_Get(CInt(drw("CD")))

        If gudt項目Data(C_季節).mintCopyFlag = 1 Then
            txt季節T.Text = txt季節F.Text
            lbl季節T.Text = lbl季節F.Text
        End If

    End Sub

    Private Sub cbo季節T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo季節T.SelectionChangeCommitted
        Dim drw As DataRow

        drw = gdtbKisetu.Rows(cbo季節T.SelectedIndex)

        txt季節T.Text = Format(CInt(drw("CD")), "####0")
        lbl季節T.Text = fncKisetu_Nm_Get(CInt(drw("CD")))

    End Sub

    Private Sub txt最終売上F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上F.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' This pair has no name label, so the From handler only fills a blank box and, when gblnFromTo
    ''' is set, copies its text to the To box.
    ''' </summary>
    Private Sub txt最終売上F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上F.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt最終売上F.NnsErrValue = True Then
        Else
            If txt最終売上F.Text = Nothing Then
                txt最終売上F.Text = CStr(gudt項目Data(C_最終売上).mlngInitFrom)
                gblnERR_On = True
            End If

            If gblnFromTo = True Then
                txt最終売上T.Text = txt最終売上F.Text
            End If
        End If
        gblnFromTo = False
        gblnChk_Cancel = txt最終売上F.NnsErrValue

    End Sub


    Private Sub txt最終売上T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上T.DoubleClick
        Call subタグ処理()
    End Sub


    Private Sub txt最終売上T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上T.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt最終売上T.NnsErrValue = True Then
        Else
            If txt最終売上T.Text = Nothing Then
                txt最終売上T.Text = CStr(gudt項目Data(C_最終売上).mlngInitTo)
                Me.txt最終売上T.Focus()
                gblnERR_On = True
            End If

            ' Slashes are removed before comparing. For example, "123/45" becomes 12345, so values
            ' are compared by their digits in order. An eight-digit result still fits in Integer,
            ' but CInt throws if anything besides digits is left.
            If CInt(Replace(txt最終売上F.Text, "/", "")) > CInt(Replace(txt最終売上T.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt最終売上T.Focus()
                    gblnERR_On = True
                End With

            Else
                ' A valid range clears the message area; no label is updated for this item.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If
        gblnChk_Cancel = txt最終売上T.NnsErrValue

    End Sub


    '****
    ' Keydownイベント
    '   Enterを押したときの処理
    '****
    Private Sub txt最終売上F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt最終売上F.KeyDown
        If gudt項目Data(C_最終売上).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Return Then        '0値の時を判断できるように。’98/03/18
            If txt最終売上F.Text = Nothing Then
                Exit Sub
            ElseIf Val(txt最終売上F.Text) = 0 Then
                Exit Sub
            Else
                gblnFromTo = True
            End If
        End If
    End Sub

    '****
    ' Clickイベント
    '****
    Private Sub lbl最終売上_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl最終売上.MouseClick
        If gudt項目Data(C_最終売上).mintToTxtFlag <> 1 Then
            Me.ActiveControl = txt最終売上F
            Call subタグ処理()
        End If
    End Sub

    ''' <summary>
    ''' A click on either combo box for this item opens no list here. It sets the matching text box
    ''' as active and runs subタグ処理, like a double-click.
    ''' </summary>
    Private Sub cbo最終売上F_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cbo最終売上F.Click
        Me.ActiveControl = txt最終売上F
        Call subタグ処理()
    End Sub

    Private Sub cbo最終売上T_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cbo最終売上T.Click
        Me.ActiveControl = txt最終売上T
        Call subタグ処理()
    End Sub

    Private Sub txt登録日付F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付F.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Same From-box flow as txt最終売上F: fill a blank box from mlngInitFrom, and copy to the To box
    ''' only after an Enter with a nonzero value. No KeyDown handler for this box appears here, so
    ''' gblnFromTo is set only if another handler sets it.
    ''' </summary>
    Private Sub txt登録日付F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付F.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt登録日付F.NnsErrValue = True Then
        Else
            If txt登録日付F.Text = Nothing Then
                txt登録日付F.Text = CStr(gudt項目Data(C_登録日付).mlngInitFrom)
                gblnERR_On = True
            End If

            If gblnFromTo = True Then
                txt登録日付T.Text = txt登録日付F.Text
            End If
        End If
        gblnFromTo = False
        gblnChk_Cancel = txt登録日付F.NnsErrValue

    End Sub


    Private Sub txt登録日付T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付T.DoubleClick
        Call subタグ処理()
    End Sub


    ''' <summary>
    ''' Fills a blank To box from mlngInitTo and checks that From is at most To, comparing both
    ''' values with slashes removed. It shows message (16, 16) and returns focus on failure, and
    ''' clears the message on success.
    ''' </summary>
    Private Sub txt登録日付T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付T.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt登録日付T.NnsErrValue = True Then
        Else
            If txt登録日付T.Text = Nothing Then
                txt登録日付T.Text = CStr(gudt項目Data(C_登録日付).mlngInitTo)
                Me.txt登録日付T.Focus()
                gblnERR_On = True
            End If

            If CInt(Replace(txt登録日付F.Text, "/", "")) > CInt(Replace(txt登録日付T.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(5)
                    txt登録日付T.Focus()
                    gblnERR_On = True
                End With

            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If
        gblnChk_Cancel = txt登録日付T.NnsErrValue

    End Sub

End Class

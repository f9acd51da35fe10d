' Handles the From/To range inputs on this form for the メーカ To box and the 仕入, 品番, 商品, 店舗 and 担当者
' pairs. Each pair follows the same pattern. A KeyDown on the From box may set gblnFromTo. The
' From box's LostFocus then fills in a default, shows the looked-up name in its label and, if
' gblnFromTo is set, copies From to To. The To box's LostFocus checks that From is not greater
' than To and reports the result through CntFP. The handlers share the gblnERR_On, gconCONTROL,
' gblnChk_Cancel and gblnFromTo flags, and read per-item settings from gudt項目Data. The fnc*_Nm_Get
' functions turn a code into a display name, either from a keyed DataTable or from a shared lookup
' object.
Option Explicit On

Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    'メーカCombo変更イベント
    Private Sub cboメーカT_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカT.SelectionChangeCommitted
        Dim drWk As DataRow
        ' SelectedIndex is used directly as a row index into gdtbMaker, so the combo's items must
        ' be in the same order as that table's rows. Format "####0" drops leading zeros, so a CD
        ' of 7 is shown as "7".
        drWk = gdtbMaker.Rows(Me.cboメーカT.SelectedIndex)
        txtメーカT.Text = Format(CInt(drWk.Item("CD")), "####0")
        lblメーカT.Text = fncMaker_Nm_Get(CInt(drWk.Item("CD")))
    End Sub

    ''' <summary>
    ''' Looks up a name by code in gdtbSiire and returns Nothing if the 仕入 item is switched off or
    ''' the code has no row. Exit Function leaves the String result at its default of Nothing.
    ''' </summary>
    Public Function fncSiire_Nm_Get(ByVal intCd As Integer) As String

        Dim strR As String = Nothing

        Dim Key(0) As Object
        Dim dtw As System.Data.DataRow = Nothing

        ' The lookup is done only when this item's mintFlag is exactly 1; any other value returns
        ' Nothing without reading the table.
        If Not gudt項目Data(C_仕入).mintFlag = 1 Then Exit Function    '使用しない項目？

        Key(0) = intCd

        ' Rows.Find matches the one-element key array against the table's primary key, so
        ' gdtbSiire must have a single-column primary key holding the code.
        dtw = gdtbSiire.Rows.Find(Key)
        If dtw Is Nothing Then Exit Function

        ' ToString on the NM column means a DBNull name comes back as an empty string, not
        ' Nothing.
        strR = dtw.Item("NM").ToString


        fncSiire_Nm_Get = strR
    End Function

    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt仕入F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入F.DoubleClick
        ' Double-clicking either box of a pair calls the same subタグ処理 routine.
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt仕入F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入F.LostFocus
        ' The error flag is cleared on every exit from the box and set again only by the branches
        ' below, so it always reflects this validation pass alone.
        gblnERR_On = False
        ' Records the form's active control at the moment this handler runs, for use by code that
        ' reads gconCONTROL.
        gconCONTROL = Me.ActiveControl

        ' Validation is skipped while gblnChk_Cancel is still set from the previous box, or while
        ' this box reports its own input error through NnsErrValue.
        If gblnChk_Cancel Or Me.txt仕入F.NnsErrValue Then
        Else
            If Me.txt仕入F.Text = vbNullString Then
                ' An empty From box is filled with the configured numeric default, and the error
                ' flag is raised so the caller can tell a default was applied.
                Me.txt仕入F.Text = gudt項目Data(C_仕入).mlngInitFrom
                gblnERR_On = True
            End If

            ' CInt needs numeric text here; the label gets Nothing (shown as empty) when the code
            ' is unknown or the item is off.
            lbl仕入F.Text = fncSiire_Nm_Get(CInt(Me.txt仕入F.Text))

            'From側イニシャルチェックの場合
            If gblnFromTo = True Then
                ' gblnFromTo is set only by txt仕入F_KeyDown when copying is enabled, so To mirrors
                ' From only after Enter was pressed on a nonzero From value.
                txt仕入T.Text = txt仕入F.Text
                lbl仕入T.Text = lbl仕入F.Text
            End If

        End If
        ' Reset on every exit, including skipped validation, so a single Enter press causes at
        ' most one From-to-To copy.
        gblnFromTo = False
        ' This box's own error state is carried into the next LostFocus handler as its cancel
        ' flag.
        gblnChk_Cancel = Me.txt仕入F.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt仕入T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入T.DoubleClick
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt仕入T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入T.LostFocus
        ' Same flag handling as the From box: error cleared, active control recorded.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' Skips the empty-fill and range check while a cancel or input error is pending; no copy
        ' flag is involved on the To side.
        If gblnChk_Cancel Or Me.txt仕入T.NnsErrValue Then
        Else
            If Me.txt仕入T.Text = vbNullString Then
                ' An empty To box gets the configured To default, and focus is pulled back to it
                ' so the user sees the filled value.
                Me.txt仕入T.Text = gudt項目Data(C_仕入).mlngInitTo
                Me.txt仕入T.Focus()
                gblnERR_On = True
            End If
            '相関チェック
            If CInt(txt仕入F.Text) > CInt(txt仕入T.Text) Then

                ' Reached when the From code is numerically greater than To, e.g. From 12 and To
                ' 5. Message 16,16 is fetched into CntFP's message text only if the fetch
                ' succeeds. Otherwise the earlier text is shown unchanged.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                ' Area 5 of CntFP is the display slot these range checks use, both for showing the
                ' error and for clearing it.
                CntFP.cntsubFP_Disp(5)
                ' Focus is sent back to the To box so the range must be corrected before the user
                ' moves on.
                Me.txt仕入T.Focus()
                gblnERR_On = True
            Else
                '相関OKの場合
                lbl仕入T.Text = fncSiire_Nm_Get(CInt(Me.txt仕入T.Text))

                ' On a valid range, the message area is blanked. The error flag is then forced to
                ' False, which also overrides the True set when an empty To box was just filled.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If

        End If
        ' Passes this box's NnsErrValue on as the cancel flag for whichever box loses focus next.
        gblnChk_Cancel = Me.txt仕入T.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    '"複写"処理:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt仕入F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt仕入F.KeyDown
        'From-Too連動処理
        'To側に入力して複写があるかチェック
        If gudt項目Data(C_仕入).mintCopyFlag = 1 Then
            ' Only Enter arms the copy, and only when the item's mintCopyFlag is 1.
            If e.KeyCode = Keys.Enter Then
                If Me.txt仕入F.Text = vbNullString Then
                Else
                    ' Val reads leading digits, so "0012" gives 12 and arms the copy, while "000"
                    ' or text starting with a letter gives 0 and does not.
                    If Val(Me.txt仕入F.Text) <> 0 Then
                        gblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'ClickｲﾍﾞﾝﾄHandles文
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub lbl仕入_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl仕入.MouseClick
        ' When mintToTxtFlag is 1 the label click does nothing. Otherwise the From box is made
        ' active first, so subタグ処理 runs in the same state as a double-click on txt仕入F.
        If gudt項目Data(C_仕入).mintToTxtFlag = 1 Then
        Else
            Me.ActiveControl = txt仕入F
            Call subタグ処理()
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入F.DropDown
        '表示位置の設定
        cbo仕入F.SetBounds(gudt項目Data(C_仕入).mintPosX + C_Left_A, gudt項目Data(C_仕入).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        ' On opening, the combo is moved by C_Left_A and widened to C_ComboBoxWidth, showing at
        ' most 10 rows at a time; the closing handler undoes this.
        cbo仕入F.MaxDropDownItems = 10

    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入F.DropDownClosed
        ' Restores the original width at the C_Left_B offset. DropDown and DropDownClosed must
        ' stay paired, or the combo keeps its widened bounds.
        cbo仕入F.SetBounds(gudt項目Data(C_仕入).mintPosX + C_Left_B, gudt項目Data(C_仕入).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo仕入F.Refresh()
        ' After the From list closes, focus goes to the To text box so entry continues on the To
        ' side.
        txt仕入T.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入T.DropDown
        '表示位置の設定
        cbo仕入T.SetBounds(gudt項目Data(C_仕入).mintPosX + C_Left_D, gudt項目Data(C_仕入).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        ' Same widening as the From combo but at offset C_Left_D.
        cbo仕入T.MaxDropDownItems = 10
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入T.DropDownClosed
        cbo仕入T.SetBounds(gudt項目Data(C_仕入).mintPosX + C_Left_E, gudt項目Data(C_仕入).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo仕入T.Refresh()
        ' Focus is put on the To text box and then SelectNextControl moves forward from it in tab
        ' order, wrapping if needed, so the user lands past the whole 仕入 pair.
        txt仕入T.Focus()
        '次のコントロールをアクティブにする。
        SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入F.SelectionChangeCommitted
        Dim drWk As DataRow
        ' As with the maker combo, the selected index must match the row order of gdtbSiire.
        drWk = gdtbSiire.Rows(Me.cbo仕入F.SelectedIndex)
        txt仕入F.Text = Format(CInt(drWk.Item("CD")), "####0")
        ' The name still goes through fncSiire_Nm_Get, so it is empty if the item is switched off
        ' even though a row was picked.
        lbl仕入F.Text = fncSiire_Nm_Get(CInt(drWk.Item("CD")))

        '複写処理
        If gudt項目Data(C_仕入).mintCopyFlag = 1 Then
            ' When copying is enabled, a combo pick on the From side always fills To as well; no
            ' Enter key is needed here, unlike the text box path.
            txt仕入T.Text = txt仕入F.Text
            lbl仕入T.Text = lbl仕入F.Text
        End If

    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo仕入T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入T.SelectionChangeCommitted
        Dim drWk As DataRow
        ' The To combo fills only the To side; nothing is copied back to From.
        drWk = gdtbSiire.Rows(Me.cbo仕入T.SelectedIndex)
        txt仕入T.Text = Format(CInt(drWk.Item("CD")), "####0")
        lbl仕入T.Text = fncSiire_Nm_Get(CInt(drWk.Item("CD")))
    End Sub

    ''' <summary>
    ''' Gets a 品番 name through the shared gobjHinban object by loading company, maker and code into
    ''' it, then asking Fnc品番_Check. Returns Nothing when the check fails. The fields set here stay
    ''' on gobjHinban after the call.
    ''' </summary>
    Public Function fncHinban_Nm_Get(ByVal intMaker As Integer, ByVal strCD As String) As String

        Dim strR As String = Nothing


        With gobjHinban
            ' The company always comes from gintIni会社; only the maker and code vary per call.
            .mintKAISYA = gintIni会社
            .mintMAKER = intMaker
            .mstrHINBAN = strCD

            ' mstrHINBAN_NM is read only after a True check, so a stale name from an earlier call
            ' is never returned.
            If .Fnc品番_Check = True Then
                strR = .mstrHINBAN_NM
            End If

        End With
        fncHinban_Nm_Get = strR
    End Function


    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt品番F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt品番F.DoubleClick
        ' Double-click handling matches the other pairs.
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt品番F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt品番F.LostFocus
        ' Both maker boxes are converted with CInt before any other step, including the cancel
        ' check, so they must hold numeric text whenever this handler runs.
        Dim intMakerF As Integer = CInt(Me.txtメーカF.Text)
        Dim intMakerT As Integer = CInt(Me.txtメーカT.Text)

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt品番F.NnsErrValue Then
        Else
            If Me.txt品番F.Text = vbNullString Then
                ' The 品番 default is a string (mstrInitFrom), unlike the numeric defaults of the
                ' other items.
                Me.txt品番F.Text = gudt項目Data(C_品番).mstrInitFrom
                gblnERR_On = True
            End If


            ' The label is cleared first, so it stays empty when the maker range spans more than
            ' one maker. A 品番 name is only meaningful for a single maker, e.g. From 3 and To 3.
            Me.lbl品番F.Text = ""
            If intMakerF = intMakerT Then
                lbl品番F.Text = fncHinban_Nm_Get(intMakerF, Me.txt品番F.Text)
            End If

            'From側イニシャルチェックの場合
            If gblnFromTo = True Then
                ' Copies From to To only after an armed Enter press, as with 仕入.
                Me.txt品番T.Text = Me.txt品番F.Text
                Me.lbl品番T.Text = lbl品番F.Text
            End If


        End If
        ' Cleared on every exit so the copy cannot carry over to a later focus change.
        gblnFromTo = False
        gblnChk_Cancel = Me.txt品番F.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt品番T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt品番T.DoubleClick
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt品番T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt品番T.LostFocus
        ' Same precondition as the From side: both maker boxes must be numeric when focus leaves
        ' this box.
        Dim intMakerF As Integer = CInt(Me.txtメーカF.Text)
        Dim intMakerT As Integer = CInt(Me.txtメーカT.Text)

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt品番T.NnsErrValue Then
        Else
            If Me.txt品番T.Text = vbNullString Then
                ' Fills an empty To box with the string default and refocuses it.
                Me.txt品番T.Text = gudt項目Data(C_品番).mstrInitTo
                Me.txt品番T.Focus()
                gblnERR_On = True
            End If

            '相関チェック
            If Me.txt品番F.Text > Me.txt品番T.Text Then

                ' Reached when From is greater than To, compared as strings rather than numbers,
                ' so From "9" against To "10" fails the check because "9" sorts after "10".
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt品番T.Focus()
                gblnERR_On = True
            Else
                '相関OKの場合
                Me.lbl品番T.Text = ""
                ' As on the From side, the name is shown only when both maker codes are equal;
                ' otherwise the label stays blank.
                If intMakerF = intMakerT Then
                    lbl品番T.Text = fncHinban_Nm_Get(intMakerF, Me.txt品番T.Text)
                End If

                ' Clears the message area and the error flag once the range is accepted.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If

        End If
        ' Hands this box's error state to the next LostFocus as the cancel flag.
        gblnChk_Cancel = Me.txt品番T.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    '"複写"処理:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt品番F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt品番F.KeyDown
        'From-Too連動処理
        'To側に入力して複写があるかチェック
        If gudt項目Data(C_品番).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt品番F.Text = vbNullString Then
                Else
                    ' Val on a 品番 gives 0 for text that starts with a letter, e.g. "A100", so such
                    ' a From value never arms the copy to To.
                    If Val(Me.txt品番F.Text) <> 0 Then
                        gblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'ClickｲﾍﾞﾝﾄHandles文
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub lbl品番_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl品番.MouseClick
        ' Same label-click rule as 仕入: ignored when mintToTxtFlag is 1, otherwise it acts like a
        ' double-click on the From box.
        If gudt項目Data(C_品番).mintToTxtFlag = 1 Then
        Else
            Me.ActiveControl = txt品番F
            Call subタグ処理()
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番F.DropDown
        Dim intMakerF As Integer = CInt(Me.txtメーカF.Text)
        Dim intMakerT As Integer = CInt(Me.txtメーカT.Text)

        ' subGetHinbanNM_GET is called with the shared maker code when both maker boxes match, and
        ' with 0 otherwise. Only in the matching case is the combo widened and repositioned.
        If intMakerF = intMakerT Then
            subGetHinbanNM_GET(intMakerF)


            '表示位置の設定
            Me.cbo品番F.SetBounds(gudt項目Data(C_品番).mintPosX + C_Left_A, gudt項目Data(C_品番).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
            Me.cbo品番F.MaxDropDownItems = 10
        Else
            subGetHinbanNM_GET(0)

        End If


    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番F.DropDownClosed
        ' Restores the From combo's original bounds and moves focus to the To text box.
        cbo品番F.SetBounds(gudt項目Data(C_品番).mintPosX + C_Left_B, gudt項目Data(C_品番).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo品番F.Refresh()
        txt品番T.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番T.DropDown
        ' The To combo follows the same maker rule as the From combo, with the C_Left_D offset
        ' when widened.
        Dim intMakerF As Integer = CInt(Me.txtメーカF.Text)
        Dim intMakerT As Integer = CInt(Me.txtメーカT.Text)

        If intMakerF = intMakerT Then
            subGetHinbanNM_GET(intMakerF)


            '表示位置の設定
            Me.cbo品番T.SetBounds(gudt項目Data(C_品番).mintPosX + C_Left_D, gudt項目Data(C_品番).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
            Me.cbo品番T.MaxDropDownItems = 10
        Else
            subGetHinbanNM_GET(0)
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番T.DropDownClosed
        ' Restores the original bounds at C_Left_E. The next line focuses the To box so that
        ' SelectNextControl can step past the pair.
        cbo品番T.SetBounds(gudt項目Data(C_品番).mintPosX + C_Left_E, gudt項目Data(C_品番).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo品番T.Refresh()
        txt品番T.Focus()
        '次のコントロールをアクティブにする。
        SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番F.SelectionChangeCommitted
        Dim drWk As DataRow
        ' 品番 rows are read straight from gdtbHinban, CD and NM as text, without a second lookup.
        ' SelectedIndex must match that table's row order.
        drWk = gdtbHinban.Rows(Me.cbo品番F.SelectedIndex)
        txt品番F.Text = CStr(drWk.Item("CD"))
        lbl品番F.Text = CStr(drWk.Item("NM"))

        '複写処理
        If gudt項目Data(C_品番).mintCopyFlag = 1 Then
            ' Copies the pick to the To side when copying is enabled for 品番.
            txt品番T.Text = txt品番F.Text
            lbl品番T.Text = lbl品番F.Text
        End If

    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo品番T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo品番T.SelectionChangeCommitted
        Dim drWk As DataRow
        drWk = gdtbHinban.Rows(Me.cbo品番T.SelectedIndex)
        ' The To combo sets only the To box and label.
        txt品番T.Text = CStr(drWk.Item("CD"))
        lbl品番T.Text = CStr(drWk.Item("NM"))
    End Sub

    ''' <summary>
    ''' Gets a 商品 name through the shared gobjSyohn object. It clears all records, fills slot 0 with
    ''' the company, 店舗 0 and the code, then calls fnc商品_get. Returns slot 0's mstrNM on success, or
    ''' Nothing.
    ''' </summary>
    Public Function fncSyohn_Nm_Get(ByVal lngCD As Long) As String

        Dim strR As String = Nothing
        With gobjSyohn
            ' Clearing first stops values from an earlier call from taking part in this lookup.
            .sub商品_Clear_All()
            .mudtSYOHN(0).mintKAISYA = gintIni会社
            ' The 店舗 field is fixed at 0 for this lookup, whatever 店舗 range is on the form.
            .mudtSYOHN(0).mintTENPO = 0
            .mudtSYOHN(0).mlngCD = lngCD

            If .fnc商品_get() = True Then
                strR = .mudtSYOHN(0).mstrNM
            End If

        End With
        fncSyohn_Nm_Get = strR
    End Function

    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt商品F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品F.LostFocus
        ' Same entry steps as the other From boxes: clear the error flag, record the active
        ' control.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt商品F.NnsErrValue Then
        Else
            If Me.txt商品F.Text = vbNullString Then
                ' An empty From box gets the numeric 商品 default and raises the error flag.
                Me.txt商品F.Text = gudt項目Data(C_商品).mlngInitFrom
                gblnERR_On = True
            End If

            ' CLng throws on non-numeric text; empty text was replaced on the lines above.
            lbl商品F.Text = fncSyohn_Nm_Get(CLng(Me.txt商品F.Text))

            'From側イニシャルチェックの場合
            If gblnFromTo = True Then
                ' Copies From to To only when txt商品F_KeyDown armed it.
                Me.txt商品T.Text = Me.txt商品F.Text
                Me.lbl商品T.Text = Me.lbl商品F.Text
            End If


        End If
        ' Reset on every exit so the copy happens at most once per Enter press.
        gblnFromTo = False
        gblnChk_Cancel = Me.txt商品F.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt商品T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品T.LostFocus

        ' Same flag handling as the other To boxes.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt商品T.NnsErrValue Then
        Else

            If Me.txt商品T.Text = vbNullString Then
                ' An empty To box gets the numeric To default and keeps focus.
                Me.txt商品T.Text = gudt項目Data(C_商品).mlngInitTo
                Me.txt商品T.Focus()
                gblnERR_On = True
            End If

            '相関チェック
            If CLng(Me.txt商品F.Text) > CLng(Me.txt商品T.Text) Then

                ' 商品 codes are compared as Long after CLng, so "100" is greater than "99"
                ' numerically. The message comes from entry 16,16, as for the other items.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt商品T.Focus()
                gblnERR_On = True
            Else
                '相関OKの場合
                Me.lbl商品T.Text = fncSyohn_Nm_Get(CLng(Me.txt商品T.Text))

                ' Clears the message area and error flag once the range is valid, after the To
                ' label has been filled.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If

        End If
        ' Passes the To box's error state on as the next cancel flag.
        gblnChk_Cancel = Me.txt商品T.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    '"複写"処理:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt商品F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt商品F.KeyDown
        'From-Too連動処理
        'To側に入力して複写があるかチェック
        If gudt項目Data(C_商品).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt商品F.Text = vbNullString Then
                Else
                    ' Arms the From-to-To copy only for Enter on text whose Val is nonzero, and
                    ' only when 商品 copying is enabled.
                    If Val(Me.txt商品F.Text) <> 0 Then
                        gblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up a 店舗 name in gdtbTenpo by primary key and returns Nothing when the item is off or
    ''' the code is missing.
    ''' </summary>
    Public Function fncTenpo_Nm_Get(ByVal intCd As Integer) As String

        Dim strR As String = Nothing

        Dim Key(0) As Object
        Dim dtw As System.Data.DataRow = Nothing

        ' Only mintFlag 1 enables the lookup for 店舗.
        If Not gudt項目Data(C_店舗).mintFlag = 1 Then Exit Function    '使用しない項目？

        Key(0) = intCd

        ' gdtbTenpo needs a single-column primary key on the code for Rows.Find to work with this
        ' one-element key.
        dtw = gdtbTenpo.Rows.Find(Key)
        If dtw Is Nothing Then Exit Function

        strR = dtw.Item("NM").ToString


        fncTenpo_Nm_Get = strR
    End Function


    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt店舗F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗F.DoubleClick
        ' Double-click behaviour matches the other items.
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt店舗F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗F.LostFocus
        ' Clears the error flag and records the active control, as in every LostFocus handler
        ' here.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt店舗F.NnsErrValue Then
        Else
            If Me.txt店舗F.Text = vbNullString Then
                ' An empty From box gets the 店舗 numeric default.
                Me.txt店舗F.Text = gudt項目Data(C_店舗).mlngInitFrom
                gblnERR_On = True
            End If

            ' CInt requires numeric text; unknown codes give an empty label.
            lbl店舗F.Text = fncTenpo_Nm_Get(CInt(Me.txt店舗F.Text))

            'From側イニシャルチェックの場合
            If gblnFromTo = True Then
                ' Mirrors From into To only after an armed Enter press.
                Me.txt店舗T.Text = Me.txt店舗F.Text
                Me.lbl店舗T.Text = lbl店舗F.Text
            End If

        End If
        ' Always cleared, then the cancel flag takes this box's error state.
        gblnFromTo = False
        gblnChk_Cancel = Me.txt店舗F.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt店舗T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗T.DoubleClick
        ' Same double-click routine as the From box.
        Call subタグ処理()
    End Sub
    '------------------------------------------------------------------------------------
    'Leaveｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt店舗T_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗T.LostFocus
        ' Entry steps as for the other To boxes.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel Or Me.txt店舗T.NnsErrValue Then
        Else
            If Me.txt店舗T.Text = vbNullString Then
                ' Fills an empty To box with the 店舗 To default and keeps focus on it.
                Me.txt店舗T.Text = gudt項目Data(C_店舗).mlngInitTo
                Me.txt店舗T.Focus()
                gblnERR_On = True
            End If

            '相関チェック
            If CInt(Me.txt店舗F.Text) > CInt(Me.txt店舗T.Text) Then

                ' Shown when From is greater than To as integers; message 16,16 is used only if it
                ' can be fetched.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt店舗T.Focus()
                gblnERR_On = True
            Else
                '相関OKの場合
                Me.lbl店舗T.Text = fncTenpo_Nm_Get(CInt(Me.txt店舗T.Text))

                ' Blanks message area 5 and forces the error flag off once the range is accepted.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If

        End If
        ' Passes this box's error state on as the next cancel flag.
        gblnChk_Cancel = Me.txt店舗T.NnsErrValue
    End Sub
    '------------------------------------------------------------------------------------
    '"複写"処理:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt店舗F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt店舗F.KeyDown
        'From-Too連動処理
        'To側に入力して複写があるかチェック
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt店舗F.Text = vbNullString Then
                Else
                    ' Arms the copy when Enter is pressed on a nonzero From value and 店舗 copying
                    ' is enabled.
                    If Val(Me.txt店舗F.Text) <> 0 Then
                        gblnFromTo = True
                    End If
                End If
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'ClickｲﾍﾞﾝﾄHandles文
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub lbl店舗_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl店舗.MouseClick
        ' The label click is ignored when mintToTxtFlag is 1; otherwise it acts like a
        ' double-click on txt店舗F.
        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
        Else
            Me.ActiveControl = txt店舗F
            Call subタグ処理()
        End If
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗F.DropDown
        '表示位置の設定
        cbo店舗F.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_A, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        ' Shows up to 10 rows after widening the From combo at C_Left_A.
        cbo店舗F.MaxDropDownItems = 10

    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗F.DropDownClosed
        ' Restores the From combo's original size and sends focus to the To text box.
        cbo店舗F.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_B, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo店舗F.Refresh()
        txt店舗T.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗T.DropDown
        '表示位置の設定
        cbo店舗T.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_D, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)
        ' Widens the To combo at C_Left_D with the same 10-row limit.
        cbo店舗T.MaxDropDownItems = 10
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェックハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗T.DropDownClosed
        cbo店舗T.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_E, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        cbo店舗T.Refresh()
        ' Focuses the To box so SelectNextControl moves on from it to the next tab stop after the
        ' pair.
        txt店舗T.Focus()
        '次のコントロールをアクティブにする。
        SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:From
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗F_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗F.SelectionChangeCommitted
        Dim drWk As DataRow
        ' The row index comes from SelectedIndex, so the combo's items must keep gdtbTenpo's row
        ' order.
        drWk = gdtbTenpo.Rows(Me.cbo店舗F.SelectedIndex)
        txt店舗F.Text = Format(CInt(drWk.Item("CD")), "####0")
        lbl店舗F.Text = fncTenpo_Nm_Get(CInt(drWk.Item("CD")))

        '複写処理
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
            ' Copies the pick to the To side when 店舗 copying is enabled.
            txt店舗T.Text = txt店舗F.Text
            lbl店舗T.Text = lbl店舗F.Text


        End If

    End Sub
    '------------------------------------------------------------------------------------
    'コンボチェンジハンドル:To
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub cbo店舗T_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗T.SelectionChangeCommitted
        Dim drWk As DataRow
        drWk = gdtbTenpo.Rows(Me.cbo店舗T.SelectedIndex)
        ' Same leading-zero formatting as the From combo; only the To side changes.
        txt店舗T.Text = Format(CInt(drWk.Item("CD")), "####0")
        lbl店舗T.Text = fncTenpo_Nm_Get(CInt(drWk.Item("CD")))
    End Sub

    ''' <summary>
    ''' Looks up a 担当者 name in gdtbTanto by primary key, with the same Nothing results as the other
    ''' table lookups.
    ''' </summary>
    Public Function fncTanto_Nm_Get(ByVal intCd As Integer) As String

        Dim strR As String = Nothing

        Dim Key(0) As Object
        Dim dtw As System.Data.DataRow = Nothing

        ' Returns Nothing unless the 担当者 item's mintFlag is 1.
        If Not gudt項目Data(C_担当者).mintFlag = 1 Then Exit Function    '使用しない項目？

        Key(0) = intCd

        ' Needs a single-column primary key on gdtbTanto; an unknown code gives Nothing.
        dtw = gdtbTanto.Rows.Find(Key)
        If dtw Is Nothing Then Exit Function

        strR = dtw.Item("NM").ToString

        fncTanto_Nm_Get = strR
    End Function

    '------------------------------------------------------------------------------------
    'DoubleClickｲﾍﾞﾝﾄ
    'Ver.1.0.1(2021.12.01)
    '------------------------------------------------------------------------------------
    Private Sub txt担当者F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt担当者F.DoubleClick
        ' Double-clicking the From 担当者 box runs the shared subタグ処理 routine.
        Call subタグ処理()
    End Sub

End Class

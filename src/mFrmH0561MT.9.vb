' Handles From/To code ranges for four lookup items on the form (colour, class, size and maker),
' each with a From and To text box, a name label beside each box, and widening drop-down combos. A
' code reaches a text box by typing or by picking a combo row, and both paths fill the label
' through the matching *_Nm_Get function, which finds the code by primary key in its DataTable and
' returns the NM column. Leaving a To box checks that From does not exceed To and shows or clears
' a message through CntFP. The handlers share form-wide flags: Enter in a From box sets gblnFromTo
' so that the next From LostFocus copies From into To, and each LostFocus stores its box's
' NnsErrValue in gblnChk_Cancel, which makes the next LostFocus skip its checks.
Imports System.Data.OleDb
Imports Oracle.DataAccess.Client

Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"

#End Region

#Region " ｶﾗｰののコントロール処理 "

    ''' <summary>
    ''' Returns the NM text of the gdtbColor row whose key equals intCd. It returns Nothing when the
    ''' colour item's mintFlag is not 1 or no row has that key, because Exit Function leaves the
    ''' String result at its default. Rows.Find needs the table to have a one-column primary key,
    ''' matching the one-element key array. Example: a row keyed 12 returns that row's NM; 13 with
    ''' no such row returns Nothing, which leaves the receiving label blank.
    ''' </summary>
    Public Function fncColor_Nm_Get(intCd As Integer) As String

        Dim drw As DataRow
        Dim key(0) As Object
        Dim strCD_nm As String = Nothing

        ' When mintFlag does not enable the item, no lookup is made, so every label filled through
        ' this function stays blank.
        If gudt項目Data(C_カラー).mintFlag <> 1 Then Exit Function

        key(0) = intCd
        drw = gdtbColor.Rows.Find(key)

        If drw Is Nothing Then Exit Function
        strCD_nm = drw.Item("NM").ToString

        Return strCD_nm
    End Function

    '***********************************************************************************
    '   機能        ：    カラーFromテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtカラーF_DoubleClick(sender As Object, e As System.EventArgs) Handles txtカラーF.DoubleClick

        ' Delegates to the shared subタグ処理, the same routine used by the To box double-click and
        ' the label click.
        subタグ処理()

    End Sub

    Private Sub txtカラーF_LostFocus(sender As Object, e As System.EventArgs) Handles txtカラーF.LostFocus

        ' The error flag starts cleared on each exit from the box; in this handler only the
        ' empty-box fallback below raises it again.
        gblnERR_On = False
        ' Stores the form's current ActiveControl in gconCONTROL before any check, so the value is
        ' set even when the checks are skipped.
        gconCONTROL = Me.ActiveControl

        ' Checks are skipped when the previous LostFocus left gblnChk_Cancel set or when this box
        ' reports NnsErrValue; either way the text, both labels and the To box stay untouched.
        If Not (gblnChk_Cancel = True Or txtカラーF.NnsErrValue = True) Then

            '入力チェック
            If txtカラーF.Text = Nothing Then
                ' VB compares a String to Nothing as equal to "", so an empty box takes this
                ' branch: it is refilled with the item's start value as text and the error flag is
                ' raised.
                txtカラーF.Text = gudt項目Data(C_カラー).mlngInitFrom
                gblnERR_On = True
            End If
            'ｶﾗｰ名称の表示
            ' CInt needs numeric text; an empty box has already been replaced by the start
            ' value.
            lblカラーF.Text = fncColor_Nm_Get(CInt(txtカラーF.Text))


            ' gblnFromTo is set only by the KeyDown handler on Enter with a nonzero code and
            ' copying enabled; then the To box and label take the From values, so one code becomes
            ' a one-value range. Example: typing 5 and pressing Enter leaves From 5 and To 5.
            If gblnFromTo = True Then
                '同一値処理
                txtカラーT.Text = txtカラーF.Text
                lblカラーT.Text = lblカラーF.Text
            End If
        End If

        ' Cleared on every exit, whether or not the checks ran, so an Enter press affects only the
        ' LostFocus that immediately follows it.
        gblnFromTo = False
        ' Passes this box's NnsErrValue to whichever LostFocus handler runs next; a True here
        ' makes that handler skip its own checks.
        gblnChk_Cancel = txtカラーF.NnsErrValue
    End Sub

    '***********************************************************************************
    '   機能        ：    カラーToテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtカラーT_DoubleClick(sender As Object, e As System.EventArgs) Handles txtカラーT.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtカラーT_LostFocus(sender As Object, e As System.EventArgs) Handles txtカラーT.LostFocus

        ' Same start as the From handler: the error flag is cleared and the active control is
        ' recorded before any check.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        ' A pending gblnChk_Cancel or this box's NnsErrValue bypasses both the empty fill and the
        ' range check.
        If Not (gblnChk_Cancel = True Or txtカラーT.NnsErrValue = True) Then

            '入力チェック
            If txtカラーT.Text = Nothing Then
                ' An empty To box is refilled with the item's end value and focus is pulled back
                ' to it; the range check below still runs on the refilled value.
                txtカラーT.Text = gudt項目Data(C_カラー).mlngInitTo
                txtカラーT.Focus()
                gblnERR_On = True
            End If

            '入力チェック
            If CInt(txtカラーF.Text) > CInt(txtカラーT.Text) Then
                ' Range rule: From must not exceed To, and equal codes pass. Example: From 30, To
                ' 20 gives 30 > 20, so the message path runs and the To label keeps its old text.
                ' From 20, To 20 passes and the label is looked up. Both boxes are parsed with
                ' CInt, so the From box must hold numeric text by now.
                With gobjCommDB
                    ' The message text is replaced only when FncGET_MSG returns True; otherwise
                    ' whatever mcntFPstrMsg already held is displayed.
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(enumSW.b5)
                    ' Focus returns to the To box so the range is corrected before the user moves
                    ' on.
                    txtカラーT.Focus()
                    gblnERR_On = True
                End With
            Else
                ' The To name is refreshed only for a valid range.
                lblカラーT.Text = fncColor_Nm_Get(CInt(txtカラーT.Text))

                ' Clearing mcntFPstrMsg and redisplaying with the same enumSW.b5 argument removes
                ' any earlier range message.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(enumSW.b5)
                ' This also clears a flag raised by the empty-box fallback above, so a To box that
                ' was refilled but forms a valid range ends without the error flag.
                gblnERR_On = False
            End If
        End If

        ' Unlike the From handler, this handler leaves gblnFromTo alone; only the NnsErrValue
        ' hand-off to the next LostFocus happens here.
        gblnChk_Cancel = txtカラーT.NnsErrValue
    End Sub


    '***********************************************************************************
    '   機能        ：    カラーFromのコード入力でエンターキーが押された時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    コピー無しの場合フォーカスを移動する、同一値なら全てコピー
    '***********************************************************************************
    Private Sub txtカラーF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtカラーF.KeyDown
        ' Copy-on-Enter exists only when the item's mintCopyFlag is 1; otherwise this handler
        ' ignores all keys.
        If gudt項目Data(C_カラー).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            ' Empty text never arms the copy.
            If txtカラーF.Text = Nothing Then Exit Sub
            ' Val reads the leading numeric part of the text and yields 0 when there is none, so
            ' "0" or non-numeric text does not arm the copy, while "12" does. The flag is consumed
            ' by the From LostFocus handler.
            If Val(txtカラーF.Text) <> 0 Then
                gblnFromTo = True
            End If

        End If
    End Sub

    '***********************************************************************************
    '   機能        ：    ｶﾗｰﾗﾍﾞルをｸﾘｯｸした時の処理
    '---------------------------------------------------------------------------------
    '   備考        ： 
    '***********************************************************************************
    Private Sub lblカラー_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblカラー.MouseClick
        ' When mintToTxtFlag is 1, the label click does nothing.
        If gudt項目Data(C_カラー).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        ' The From box is made the active control before subタグ処理 runs, so that routine sees the
        ' same active control as it would after a From-box double-click.
        Me.ActiveControl = txtカラーF
        subタグ処理()
    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス1-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の左端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboカラーF_DropDown(sender As Object, e As System.EventArgs) Handles cboカラーF.DropDown

        ' On opening, the combo moves to the item's mintPosX plus C_Left_A, keeps the item's
        ' mintPosY row and widens to C_ComboBoxWidth. The DropDownClosed handler puts it back.
        Me.cboカラーF.SetBounds(gudt項目Data(C_カラー).mintPosX + C_Left_A, _
                                 gudt項目Data(C_カラー).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        ' The open list shows at most 10 rows before scrolling.
        Me.cboカラーF.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス1-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboカラーF_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboカラーF.DropDownClosed
        ' Restores the closed position with offset C_Left_B and the original width
        ' C_ComboBoxWidth_Org; Refresh repaints the combo at once.
        Me.cboカラーF.SetBounds(gudt項目Data(C_カラー).mintPosX + C_Left_B, _
                                 gudt項目Data(C_カラー).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboカラーF.Refresh()

        ' After the From list closes, focus moves on to the To text box for the end of the range.
        txtカラーT.Focus()

    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス1-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の右端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboカラーT_DropDown(sender As Object, e As System.EventArgs) Handles cboカラーT.DropDown

        ' The To combo uses its own offsets, C_Left_D when open and C_Left_E when closed, with the
        ' same widths and row as the From combo.
        Me.cboカラーT.SetBounds(gudt項目Data(C_カラー).mintPosX + C_Left_D, _
                                 gudt項目Data(C_カラー).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboカラーT.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス1-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboカラーT_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboカラーT.DropDownClosed

        Me.cboカラーT.SetBounds(gudt項目Data(C_カラー).mintPosX + C_Left_E, _
                                 gudt項目Data(C_カラー).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboカラーT.Refresh()

        txtカラーT.Focus()
        ' Focusing the To box first makes it the starting point, so SelectNextControl (forward,
        ' tab stops only, nested, wrapping) moves focus on to the tab stop after the To box.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    '***********************************************************************************
    '   機能        ：    カラーコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboカラーF_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboカラーF.SelectionChangeCommitted
        Dim row As DataRow
        ' SelectedIndex is used directly as a row index into gdtbColor, so the combo items must be
        ' in the same order as the table rows; the code is then taken from that row's CD column.
        row = gdtbColor.Rows(Me.cboカラーF.SelectedIndex)

        ' The format "####0" writes the code without leading zeros and with at least one digit: CD
        ' 7 becomes "7" and CD 0 becomes "0".
        txtカラーF.Text = Format(CInt(row.Item("CD")), "####0")
        ' The name is fetched again by key, so it is blank when the colour item's mintFlag is not
        ' 1 even though the row is already at hand.
        lblカラーF.Text = fncColor_Nm_Get(CInt(row.Item("CD")))

        ' With copying enabled, a combo pick sets To equal to From at once, without the Enter step
        ' that the text box needs.
        If gudt項目Data(C_カラー).mintCopyFlag = 1 Then
            txtカラーT.Text = txtカラーF.Text
            lblカラーT.Text = lblカラーF.Text
        End If
    End Sub
    '***********************************************************************************
    '   機能        ：    カラーコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboカラーT_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboカラーT.SelectionChangeCommitted
        Dim row As DataRow
        ' The To combo fills only the To side and does not apply the From-not-above-To rule; that
        ' check runs in the To text box's LostFocus.
        row = gdtbColor.Rows(Me.cboカラーT.SelectedIndex)

        txtカラーT.Text = Format(CInt(row.Item("CD")), "####0")
        lblカラーT.Text = fncColor_Nm_Get(CInt(row.Item("CD")))
    End Sub

#End Region


#Region " ｸﾗｽのコントロール処理 "

    ''' <summary>
    ''' Same lookup as the colour function, against gdtbClass and gated by the class item's
    ''' mintFlag. It returns NM for the keyed row, or Nothing when the flag is not 1 or the key is
    ''' absent.
    ''' </summary>
    Public Function fncClass_Nm_Get(intCd As Integer) As String

        Dim drw As DataRow
        Dim key(0) As Object
        Dim strCD_nm As String = Nothing

        If gudt項目Data(C_クラス).mintFlag <> 1 Then Exit Function

        key(0) = intCd
        drw = gdtbClass.Rows.Find(key)

        If drw Is Nothing Then Exit Function
        strCD_nm = drw.Item("NM").ToString

        Return strCD_nm
    End Function

    '***********************************************************************************
    '   機能        ：    クラスFromテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtクラスF_DoubleClick(sender As Object, e As System.EventArgs) Handles txtクラスF.DoubleClick

        ' Same shared routine as the other double-click and label-click handlers.
        subタグ処理()

    End Sub

    Private Sub txtクラスF_LostFocus(sender As Object, e As System.EventArgs) Handles txtクラスF.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        ' As in the colour region, a pending gblnChk_Cancel or this box's NnsErrValue skips the
        ' fill, the name lookup and the copy.
        If Not (gblnChk_Cancel = True Or txtクラスF.NnsErrValue = True) Then

            '入力チェック
            If txtクラスF.Text = Nothing Then
                ' An empty class From box gets the class item's mlngInitFrom and raises
                ' gblnERR_On; the name is then looked up for that start value.
                txtクラスF.Text = gudt項目Data(C_クラス).mlngInitFrom
                gblnERR_On = True
            End If
            'クラス名称の表示
            lblクラスF.Text = fncClass_Nm_Get(CInt(txtクラスF.Text))


            ' Copies From to To only when the preceding Enter armed gblnFromTo.
            If gblnFromTo = True Then
                '同一値処理
                txtクラスT.Text = txtクラスF.Text
                lblクラスT.Text = lblクラスF.Text
            End If
        End If

        ' Reset on every exit so that the copy is never carried over to a later LostFocus.
        gblnFromTo = False
        gblnChk_Cancel = txtクラスF.NnsErrValue
    End Sub

    '***********************************************************************************
    '   機能        ：    クラスToテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtクラスT_DoubleClick(sender As Object, e As System.EventArgs) Handles txtクラスT.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtクラスT_LostFocus(sender As Object, e As System.EventArgs) Handles txtクラスT.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        If Not (gblnChk_Cancel = True Or txtクラスT.NnsErrValue = True) Then

            '入力チェック
            If txtクラスT.Text = Nothing Then
                ' An empty class To box takes mlngInitTo and keeps focus; the range check below
                ' then compares against it.
                txtクラスT.Text = gudt項目Data(C_クラス).mlngInitTo
                txtクラスT.Focus()
                gblnERR_On = True
            End If

            '入力チェック
            If CInt(txtクラスF.Text) > CInt(txtクラスT.Text) Then
                ' The class From code must not exceed the To code; otherwise the message is shown
                ' and focus returns to the To box.
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(enumSW.b5)
                    txtクラスT.Focus()
                    gblnERR_On = True
                End With
            Else
                ' On a valid range the class To label is refreshed, the message is cleared and the
                ' error flag ends False.
                lblクラスT.Text = fncClass_Nm_Get(CInt(txtクラスT.Text))

                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(enumSW.b5)
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = txtクラスT.NnsErrValue
    End Sub


    '***********************************************************************************
    '   機能        ：    クラスFromのコード入力でエンターキーが押された時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    コピー無しの場合フォーカスを移動する、同一値なら全てコピー
    '***********************************************************************************
    Private Sub txtクラスF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtクラスF.KeyDown
        ' Enter arming for class follows the class item's mintCopyFlag, independently of the other
        ' items.
        If gudt項目Data(C_クラス).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            If txtクラスF.Text = Nothing Then Exit Sub
            ' Example: "007" gives Val 7 and arms the copy; "0" gives 0 and does not.
            If Val(txtクラスF.Text) <> 0 Then
                gblnFromTo = True
            End If

        End If
    End Sub

    '***********************************************************************************
    '   機能        ：    ｸﾗｽﾗﾍﾞルをｸﾘｯｸした時の処理
    '---------------------------------------------------------------------------------
    '   備考        ： 
    '***********************************************************************************
    Private Sub lblクラス_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblクラス.MouseClick
        ' The class item's mintToTxtFlag of 1 disables the label click.
        If gudt項目Data(C_クラス).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        ' Setting the active control first gives subタグ処理 the class From box as its context.
        Me.ActiveControl = txtクラスF
        subタグ処理()
    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス2-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の左端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboクラスF_DropDown(sender As Object, e As System.EventArgs) Handles cboクラスF.DropDown

        ' Same widen-and-restore pair as the colour combos, positioned from the class item's
        ' mintPosX and mintPosY.
        Me.cboクラスF.SetBounds(gudt項目Data(C_クラス).mintPosX + C_Left_A, _
                                 gudt項目Data(C_クラス).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboクラスF.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス2-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboクラスF_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboクラスF.DropDownClosed
        Me.cboクラスF.SetBounds(gudt項目Data(C_クラス).mintPosX + C_Left_B, _
                                 gudt項目Data(C_クラス).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboクラスF.Refresh()

        ' After the class From list closes, focus goes to the class To text box.
        txtクラスT.Focus()

    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス2-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の右端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboクラスT_DropDown(sender As Object, e As System.EventArgs) Handles cboクラスT.DropDown

        Me.cboクラスT.SetBounds(gudt項目Data(C_クラス).mintPosX + C_Left_D, _
                                 gudt項目Data(C_クラス).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboクラスT.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス2-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboクラスT_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboクラスT.DropDownClosed

        Me.cboクラスT.SetBounds(gudt項目Data(C_クラス).mintPosX + C_Left_E, _
                                 gudt項目Data(C_クラス).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboクラスT.Refresh()

        txtクラスT.Focus()
        ' Moves on from the class To box to the next tab stop, wrapping at the end of the tab
        ' order.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    '***********************************************************************************
    '   機能        ：    クラスコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboクラスF_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboクラスF.SelectionChangeCommitted
        Dim row As DataRow
        ' SelectedIndex indexes gdtbClass rows directly, so the combo order and the table order
        ' must agree.
        row = gdtbClass.Rows(Me.cboクラスF.SelectedIndex)

        txtクラスF.Text = Format(CInt(row.Item("CD")), "####0")
        lblクラスF.Text = fncClass_Nm_Get(CInt(row.Item("CD")))

        ' Under the class mintCopyFlag, the To side mirrors the pick at once.
        If gudt項目Data(C_クラス).mintCopyFlag = 1 Then
            txtクラスT.Text = txtクラスF.Text
            lblクラスT.Text = lblクラスF.Text
        End If
    End Sub
    '***********************************************************************************
    '   機能        ：    クラスコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboクラスT_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboクラスT.SelectionChangeCommitted
        Dim row As DataRow
        ' The To pick sets only the To side; the range rule waits for the To text box to lose
        ' focus.
        row = gdtbClass.Rows(Me.cboクラスT.SelectedIndex)

        txtクラスT.Text = Format(CInt(row.Item("CD")), "####0")
        lblクラスT.Text = fncClass_Nm_Get(CInt(row.Item("CD")))
    End Sub

#End Region


#Region " ｻｲｽﾞのコントロール処理 "

    ''' <summary>
    ''' Size lookup against gdtbSize, gated by the size item's mintFlag; it yields Nothing when the
    ''' flag is not 1 or no row has the key.
    ''' </summary>
    Public Function fncSize_Nm_Get(intCd As Integer) As String

        Dim drw As DataRow
        Dim key(0) As Object
        Dim strCD_nm As String = Nothing

        If gudt項目Data(C_サイズ).mintFlag <> 1 Then Exit Function

        key(0) = intCd
        drw = gdtbSize.Rows.Find(key)

        If drw Is Nothing Then Exit Function

        strCD_nm = drw.Item("NM").ToString
        Return strCD_nm
    End Function

    '***********************************************************************************
    '   機能        ：    サイズFromテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtサイズF_DoubleClick(sender As Object, e As System.EventArgs) Handles txtサイズF.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtサイズF_LostFocus(sender As Object, e As System.EventArgs) Handles txtサイズF.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        '入力チェック
        If Not (gblnChk_Cancel = True Or txtサイズF.NnsErrValue = True) Then


            ' An empty size From box falls back to the size item's start value and raises the
            ' error flag.
            If txtサイズF.Text = Nothing Then
                txtサイズF.Text = gudt項目Data(C_サイズ).mlngInitFrom
                gblnERR_On = True
            End If
            'サイズ名称の表示
            lblサイズF.Text = fncSize_Nm_Get(CInt(txtサイズF.Text))


            ' Enter-armed copy: the size To box and label take the From values.
            If gblnFromTo = True Then
                txtサイズT.Text = txtサイズF.Text
                lblサイズT.Text = lblサイズF.Text
            End If
        End If

        ' Cleared on every exit so that only the next LostFocus after Enter copies.
        gblnFromTo = False
        gblnChk_Cancel = txtサイズF.NnsErrValue
    End Sub

    '***********************************************************************************
    '   機能        ：    サイズToテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtサイズT_DoubleClick(sender As Object, e As System.EventArgs) Handles txtサイズT.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtサイズT_LostFocus(sender As Object, e As System.EventArgs) Handles txtサイズT.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        '入力チェック
        If Not (gblnChk_Cancel = True Or txtサイズT.NnsErrValue = True) Then

            ' An empty size To box takes the size end value and keeps focus before the range
            ' check.
            If txtサイズT.Text = Nothing Then
                txtサイズT.Text = gudt項目Data(C_サイズ).mlngInitTo
                txtサイズT.Focus()
                gblnERR_On = True
            End If

            ' Example: From 8 and To 3 fail the check because 8 > 3, so the message is shown and
            ' the To label is not refreshed.
            If CInt(txtサイズF.Text) > CInt(txtサイズT.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(enumSW.b5)
                    txtサイズT.Focus()
                    gblnERR_On = True
                End With
            Else
                ' Only a valid size range updates the To label and clears the message.
                lblサイズT.Text = fncSize_Nm_Get(CInt(txtサイズT.Text))

                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(enumSW.b5)
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = txtサイズT.NnsErrValue
    End Sub


    '***********************************************************************************
    '   機能        ：    サイズFromのコード入力でエンターキーが押された時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    コピー無しの場合フォーカスを移動する、同一値なら全てコピー
    '***********************************************************************************
    Private Sub txtサイズF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtサイズF.KeyDown
        ' Copy-on-Enter for size depends on the size item's mintCopyFlag alone.
        If gudt項目Data(C_サイズ).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            If txtサイズF.Text = Nothing Then Exit Sub

            ' A nonzero Val arms the copy for the next From LostFocus.
            If Val(txtサイズF.Text) <> 0 Then
                gblnFromTo = True
            End If

        End If
    End Sub

    '***********************************************************************************
    '   機能        ：    ｻｲｽﾞﾗﾍﾞルをｸﾘｯｸした時の処理
    '---------------------------------------------------------------------------------
    '   備考        ： 
    '***********************************************************************************
    Private Sub lblサイズ_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblサイズ.MouseClick
        ' The label click is ignored when the size item's mintToTxtFlag is 1.
        If gudt項目Data(C_サイズ).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        Me.ActiveControl = txtサイズF
        subタグ処理()
    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス3-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の左端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboサイズF_DropDown(sender As Object, e As System.EventArgs) Handles cboサイズF.DropDown

        ' The size combo widens and moves to offset C_Left_A while open, using the size item's
        ' position.
        Me.cboサイズF.SetBounds(gudt項目Data(C_サイズ).mintPosX + C_Left_A, _
                                 gudt項目Data(C_サイズ).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboサイズF.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス3-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboサイズF_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboサイズF.DropDownClosed
        ' Restores offset C_Left_B and the original width when the list closes.
        Me.cboサイズF.SetBounds(gudt項目Data(C_サイズ).mintPosX + C_Left_B, _
                                 gudt項目Data(C_サイズ).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboサイズF.Refresh()

        txtサイズT.Focus()

    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス3-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の右端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboサイズT_DropDown(sender As Object, e As System.EventArgs) Handles cboサイズT.DropDown

        Me.cboサイズT.SetBounds(gudt項目Data(C_サイズ).mintPosX + C_Left_D, _
                                 gudt項目Data(C_サイズ).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboサイズT.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス3-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboサイズT_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboサイズT.DropDownClosed

        Me.cboサイズT.SetBounds(gudt項目Data(C_サイズ).mintPosX + C_Left_E, _
                                 gudt項目Data(C_サイズ).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboサイズT.Refresh()

        txtサイズT.Focus()
        ' Focus passes through the size To box to the next tab stop.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    '***********************************************************************************
    '   機能        ：    サイズコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboサイズF_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboサイズF.SelectionChangeCommitted
        Dim row As DataRow
        ' Row lookup by SelectedIndex into gdtbSize; the combo items must follow the table's row
        ' order.
        row = gdtbSize.Rows(Me.cboサイズF.SelectedIndex)

        txtサイズF.Text = Format(CInt(row.Item("CD")), "####0")
        lblサイズF.Text = fncSize_Nm_Get(CInt(row.Item("CD")))

        ' With copying enabled, To is set equal to From.
        If gudt項目Data(C_サイズ).mintCopyFlag = 1 Then
            txtサイズT.Text = txtサイズF.Text
            lblサイズT.Text = lblサイズF.Text
        End If
    End Sub
    '***********************************************************************************
    '   機能        ：    サイズコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboサイズT_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboサイズT.SelectionChangeCommitted
        Dim row As DataRow
        ' The To pick fills the To box and label only; no range check runs here.
        row = gdtbSize.Rows(Me.cboサイズT.SelectedIndex)

        txtサイズT.Text = Format(CInt(row.Item("CD")), "####0")
        lblサイズT.Text = fncSize_Nm_Get(CInt(row.Item("CD")))
    End Sub

#End Region

#Region " ﾒｰｶのコントロール処理 "

    ''' <summary>
    ''' Maker lookup against gdtbMaker, gated by the maker item's mintFlag; it returns NM, or
    ''' Nothing when the flag is not 1 or the key is missing.
    ''' </summary>
    Public Function fncMaker_Nm_Get(intCd As Integer) As String

        Dim drw As DataRow
        Dim key(0) As Object
        Dim strCD_nm As String = Nothing

        If gudt項目Data(C_メーカー).mintFlag <> 1 Then Exit Function

        key(0) = intCd
        drw = gdtbMaker.Rows.Find(key)

        If drw Is Nothing Then Exit Function
        strCD_nm = drw.Item("NM").ToString

        Return strCD_nm
    End Function

    '***********************************************************************************
    '   機能        ：    メーカーFromテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtメーカF_DoubleClick(sender As Object, e As System.EventArgs) Handles txtメーカF.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtメーカF_LostFocus(sender As Object, e As System.EventArgs) Handles txtメーカF.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        ' A pending gblnChk_Cancel or this box's NnsErrValue skips the maker checks.
        If Not (gblnChk_Cancel = True Or txtメーカF.NnsErrValue = True) Then

            '入力チェック
            If txtメーカF.Text = Nothing Then
                txtメーカF.Text = gudt項目Data(C_メーカー).mlngInitFrom
                gblnERR_On = True
            End If
            ' Runs on the typed code or on the start value filled in just above, so CInt always
            ' sees the box's current text.
            lblメーカF.Text = fncMaker_Nm_Get(CInt(txtメーカF.Text))


            ' The copy applies only right after an armed Enter.
            If gblnFromTo = True Then
                '同一値処理
                txtメーカT.Text = txtメーカF.Text
                lblメーカT.Text = lblメーカF.Text
            End If
        End If

        gblnFromTo = False
        gblnChk_Cancel = txtメーカF.NnsErrValue
    End Sub

    '***********************************************************************************
    '   機能        ：    メーカーToテキストボックスのフォーカスが外れた時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    なし
    '***********************************************************************************
    Private Sub txtメーカT_DoubleClick(sender As Object, e As System.EventArgs) Handles txtメーカT.DoubleClick

        subタグ処理()

    End Sub

    Private Sub txtメーカT_LostFocus(sender As Object, e As System.EventArgs) Handles txtメーカT.LostFocus

        gblnERR_On = False
        gconCONTROL = Me.ActiveControl
        If Not (gblnChk_Cancel = True Or txtメーカT.NnsErrValue = True) Then

            '入力チェック
            If txtメーカT.Text = Nothing Then
                txtメーカT.Text = gudt項目Data(C_メーカー).mlngInitTo
                txtメーカT.Focus()
                gblnERR_On = True
            End If

            '入力チェック
            If CInt(txtメーカF.Text) > CInt(txtメーカT.Text) Then
                ' When the maker From code is above the To code, the message is fetched, shown and
                ' focus is returned to the To box.
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                    CntFP.cntsubFP_Disp(enumSW.b5)
                    txtメーカT.Focus()
                    gblnERR_On = True
                End With
            Else
                lblメーカT.Text = fncMaker_Nm_Get(CInt(txtメーカT.Text))

                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(enumSW.b5)
                ' A valid maker range ends with the message cleared and no error flag.
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = txtメーカT.NnsErrValue
    End Sub


    '***********************************************************************************
    '   機能        ：    メーカーFromのコード入力でエンターキーが押された時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    コピー無しの場合フォーカスを移動する、同一値なら全てコピー
    '***********************************************************************************
    Private Sub txtメーカF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtメーカF.KeyDown
        If gudt項目Data(C_メーカー).mintCopyFlag <> 1 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            If txtメーカF.Text = Nothing Then Exit Sub

            ' Example: "15" arms the copy and "0" does not, following Val's leading-number parse.
            If Val(txtメーカF.Text) <> 0 Then
                gblnFromTo = True
            End If

        End If
    End Sub

    '***********************************************************************************
    '   機能        ：    ﾒｰｶﾗﾍﾞルをｸﾘｯｸした時の処理
    '---------------------------------------------------------------------------------
    '   備考        ： 
    '***********************************************************************************
    Private Sub lblメーカ_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblメーカ.MouseClick
        ' mintToTxtFlag of 1 turns the maker label click off.
        If gudt項目Data(C_メーカー).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        ' The maker From box becomes the active control before subタグ処理 runs.
        Me.ActiveControl = txtメーカF
        subタグ処理()
    End Sub

    '***********************************************************************************
    '   機能        ：    コンボボックス4-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の左端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboメーカF_DropDown(sender As Object, e As System.EventArgs) Handles cboメーカF.DropDown

        ' The maker combo widens at offset C_Left_A while open, using the maker item's position.
        Me.cboメーカF.SetBounds(gudt項目Data(C_メーカー).mintPosX + C_Left_A, _
                                 gudt項目Data(C_メーカー).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboメーカF.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス4-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboメーカF_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboメーカF.DropDownClosed
        Me.cboメーカF.SetBounds(gudt項目Data(C_メーカー).mintPosX + C_Left_B, _
                                 gudt項目Data(C_メーカー).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboメーカF.Refresh()

        ' Focus moves to the maker To text box after the From list closes.
        txtメーカT.Focus()

    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス4-1のサイズ設定
    '---------------------------------------------------------------------------------
    '   備考        ：    マウスクリックで一覧表の右端の大きさを変更するサブルーチン
    '***********************************************************************************
    Private Sub cboメーカT_DropDown(sender As Object, e As System.EventArgs) Handles cboメーカT.DropDown

        Me.cboメーカT.SetBounds(gudt項目Data(C_メーカー).mintPosX + C_Left_D, _
                                 gudt項目Data(C_メーカー).mintPosY, C_ComboBoxWidth, C_ComboBoxHeight)

        Me.cboメーカT.MaxDropDownItems = 10


    End Sub
    '***********************************************************************************
    '   機能        ：    コンボボックス4-1のサイズ復元
    '---------------------------------------------------------------------------------
    '   備考        ：    
    '***********************************************************************************
    Private Sub cboメーカT_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboメーカT.DropDownClosed

        Me.cboメーカT.SetBounds(gudt項目Data(C_メーカー).mintPosX + C_Left_E, _
                                 gudt項目Data(C_メーカー).mintPosY, C_ComboBoxWidth_Org, C_ComboBoxHeight)
        Me.cboメーカT.Refresh()

        txtメーカT.Focus()
        ' Focus passes through the maker To box to the next tab stop.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    '***********************************************************************************
    '   機能        ：    メーカーコンボボックスの選択時の処理
    '---------------------------------------------------------------------------------
    '   備考        ：    テキストボックスに反映及び項目取得
    '***********************************************************************************
    Private Sub cboメーカF_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboメーカF.SelectionChangeCommitted
        Dim row As DataRow
        ' SelectedIndex indexes gdtbMaker rows directly, so the combo and the table must be in the
        ' same order.
        row = gdtbMaker.Rows(Me.cboメーカF.SelectedIndex)

        txtメーカF.Text = Format(CInt(row.Item("CD")), "####0")
        lblメーカF.Text = fncMaker_Nm_Get(CInt(row.Item("CD")))

        ' With maker copying enabled, a From pick fills the To box and label too.
        If gudt項目Data(C_メーカー).mintCopyFlag = 1 Then
            txtメーカT.Text = txtメーカF.Text
            lblメーカT.Text = lblメーカF.Text
        End If
    End Sub

#End Region

End Class

' Runs the product extraction query, fills the range combo boxes, dispatches function keys and
' handles Home-key master lookups for this form. F11 goes through Sub検索実行処理, which clears the NEW
' flags in gdtbSYOHN, builds SQL and fills the shared gDBTable through fncSQL_EXEC, then hands
' that table on. F12 copies the store and product codes from gdtbSYOHN into the list form. F13 and
' the per-field Home key open a master picker configured from gudt項目Data, and copy the chosen code
' and name back into the matching From or To textbox and label. The module-level tables
' (gdtbTenpo, gdtbBumon and the others) are shared between the combo boxes and the list form.
Option Strict Off
Option Explicit On

Imports cntFkeyPanel
Imports cntFkeyPanel.cntFkeyPanel
Imports Oracle.DataAccess.Client

Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------------
    '　メンバー変数
    '---------------------------------------------------------------------------------------------------------

    '  メーカー名称に関する検索条件を定義
    Private Function Fncメーカー名称_Where() As String
        Dim strWhere As String = ""
        strWhere = ""
        ' Outer-joins table A to B on company and maker code, so the B.NM LIKE test below filters
        ' by the maker's name. The returned text starts with " AND ", so it must be appended after
        ' an existing WHERE condition.
        strWhere = strWhere & " AND " & _
                              " A.KAISYA = B.KAISYA(+) " & _
                              " AND " & _
                              " A.MAKER  = B.CD(+) "

        ' Single quotes in the typed name are doubled so a name containing an apostrophe stays
        ' inside the SQL literal. The % on both sides makes this a contains-match, and an empty
        ' textbox gives LIKE '%%'.
        strWhere = strWhere & " AND  B.NM LIKE '%" & Replace(txtメーカー名称.Text.Trim, "'", "''") & "%'  "

        Return strWhere

    End Function


    ''' <summary>
    ''' Runs strSQL on the shared command and connection and loads the rows into gDBTable, which
    ''' callers read afterwards. It returns True only if both the reader and the load succeed. On an
    ''' exception it writes the program ID and SQL to the error log and returns False.
    ''' </summary>
    Public Function fncSQL_EXEC(ByVal strPROGID As String, ByVal strSQL As String) As Boolean

        fncSQL_EXEC = False

        ' 検索処理実行
        Try

            '   ＳＱＬ実行
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            Dim dtrMateRead As OracleDataReader
            dtrMateRead = gcmdMate.ExecuteReader

            ' The table is cleared before loading so rows from an earlier query do not survive. If
            ' ExecuteReader throws, this line is never reached and gDBTable keeps its previous
            ' contents.
            gDBTable.Clear()
            gDBTable.Load(dtrMateRead, LoadOption.OverwriteChanges)

            fncSQL_EXEC = True

        Catch e As Exception

            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)

            Exit Function

        End Try

    End Function


    ''' <summary>
    ''' Performs one extraction. The cancel function key is switched off for the whole run and back
    ''' on at the end, including when the query fails.
    ''' </summary>
    Private Sub Sub検索実行処理()

        Dim strSQL As String                        ' SQL文設定領域の設定

        gFkey(F取消) = False
        subFkey_Function()

        ' The NEW flags are cleared before the query runs. If fncSQL_EXEC fails, the rows already
        ' in gdtbSYOHN stay with NEW = 0 and nothing new is added.
        Call Sub前回抽出_Reset()

        ' Only 商品のみ runs a query. Any other gint処理 value just clears the NEW flags.
        Select Case gint処理

            Case gc処理.商品のみ

                strSQL = Fnc商品_MakeSQL()
                ' A failed query leaves the Select early, so Sub商品_DataTable_Set is never handed a
                ' table that was not reloaded.
                If Not fncSQL_EXEC(gstrPGMID, strSQL) Then
                    Exit Select
                End If

                Call Sub商品_DataTable_Set(gDBTable)

        End Select

        gFkey(F取消) = True
        subFkey_Function()

    End Sub

    ''' <summary>
    ''' Sets the NEW column to 0 on every row of the extracted product table, so only rows that
    ''' later code flags are marked as new. An empty table does nothing.
    ''' </summary>
    Private Sub Sub前回抽出_Reset()
        Dim intIdx As Integer
        Dim dtr As DataRow

        For intIdx = 0 To gdtbSYOHN.Rows.Count - 1
            dtr = gdtbSYOHN.Rows(intIdx)
            dtr("NEW") = 0
        Next
    End Sub



    ''' <summary>
    ''' Store, department, supplier and maker lists are always loaded, because the F12 list form is
    ''' handed those tables even when their fields are hidden. The other lists are fetched only when
    ''' the field's mintFlag is 1.
    ''' </summary>
    Private Sub subCboデータ設定()
        'コンボボックスに表示するテーブルを設定
        subGetTenpoNM()
        subGetBumonNM()
        subGetSiireNM()
        subGetMakerNM()

        '項目1:店舗選択の場合
        If gudt項目Data(C_店舗).mintFlag = 1 Then
            '　店舗用コンボボックスに店舗を設定
            cbo店舗F.DataSource = gdtbTenpo
            ' The From and To combos are bound to the same DataTable. Within the form's binding
            ' context they therefore share one current position for it.
            cbo店舗F.DisplayMember = "NM"

            cbo店舗T.DataSource = gdtbTenpo
            cbo店舗T.DisplayMember = "NM"
        End If

        '項目2:部門選択の場合
        If gudt項目Data(C_部門).mintFlag = 1 Then
            '　部門用コンボボックスに部門を設定
            cbo部門F.DataSource = gdtbBumon
            cbo部門F.DisplayMember = "NM"

            cbo部門T.DataSource = gdtbBumon
            cbo部門T.DisplayMember = "NM"
        End If

        '項目3:仕入先選択の場合
        If gudt項目Data(C_仕入).mintFlag = 1 Then
            '　仕入先用コンボボックスに仕入先を設定
            cbo仕入F.DataSource = gdtbSiire
            cbo仕入F.DisplayMember = "NM"

            cbo仕入T.DataSource = gdtbSiire
            cbo仕入T.DisplayMember = "NM"
        End If

        '項目4:メーカー選択の場合
        If gudt項目Data(C_メーカー).mintFlag = 1 Then
            '　メーカー用コンボボックスにメーカーを設定
            cboメーカF.DataSource = gdtbMaker
            cboメーカF.DisplayMember = "NM"

            cboメーカT.DataSource = gdtbMaker
            cboメーカT.DisplayMember = "NM"
        End If

        '項目5:クラス選択の場合
        If gudt項目Data(C_クラス).mintFlag = 1 Then
            ' Class, staff and part-number lists are loaded here, inside their flag checks, rather
            ' than with the four unconditional lists above.
            subGetClassNM()
            '　クラス用コンボボックスにクラスを設定
            cboクラスF.DataSource = gdtbClass
            cboクラスF.DisplayMember = "NM"

            cboクラスT.DataSource = gdtbClass
            cboクラスT.DisplayMember = "NM"
        End If

        '項目8:担当者選択の場合
        If gudt項目Data(C_担当者).mintFlag = 1 Then
            subGetTantoNM()
            '　担当者用コンボボックスに担当者を設定
            cbo担当者F.DataSource = gdtbTanto
            cbo担当者F.DisplayMember = "NM"

            cbo担当者T.DataSource = gdtbTanto
            cbo担当者T.DisplayMember = "NM"
        End If

        '項目12:品番選択の場合
        If gudt項目Data(C_品番).mintFlag = 1 Then
            subGetHinbanNM()
        End If

        '項目13:カラー選択の場合
        If gudt項目Data(C_カラー).mintFlag = 1 Then
            '　カラー用コンボボックスにカラーを設定
            Call subGetSname(C_SUB_カラー, gdtbColor)

            cboカラーF.DataSource = gdtbColor
            cboカラーF.DisplayMember = "NM"

            cboカラーT.DataSource = gdtbColor
            cboカラーT.DisplayMember = "NM"

            '初期表示の設定
            gobjSName.mintKaisya = gintIni会社
            gobjSName.mintMain = C_SUB_カラー
            gobjSName.mlngSub = 0
            If gobjSName.fncSname_Check() = True Then
                gstrFreeCodeName(2) = gobjSName.mstrSname_Name
            Else
                gstrFreeCodeName(2) = vbNullString
            End If
        End If

        '項目14:サイズ選択の場合
        If gudt項目Data(C_サイズ).mintFlag = 1 Then
            '　サイズ用コンボボックスにサイズを設定
            Call subGetSname(C_SUB_サイズ, gdtbSize)

            cboサイズF.DataSource = gdtbSize
            cboサイズF.DisplayMember = "NM"

            cboサイズT.DataSource = gdtbSize
            cboサイズT.DisplayMember = "NM"

            '初期表示の設定
            gobjSName.mintKaisya = gintIni会社
            gobjSName.mintMain = C_SUB_サイズ
            gobjSName.mlngSub = 0
            ' The colour, size and season blocks all write to the same slot, gstrFreeCodeName(2),
            ' so the last enabled block wins. For example, with both colour and size enabled, the
            ' size name is what remains.
            If gobjSName.fncSname_Check() = True Then
                gstrFreeCodeName(2) = gobjSName.mstrSname_Name
            Else
                gstrFreeCodeName(2) = vbNullString
            End If
        End If

        '項目17:季節選択の場合
        If gudt項目Data(C_季節).mintFlag = 1 Then
            ' Season uses the literal kind 3 here, in mintMain below and in subHome_Key_Down's
            ' 1303 remap. All three places must change together.
            Call subGetSname(3, gdtbKisetu)

            '　季節用コンボボックスに季節を設定
            cbo季節F.DataSource = gdtbKisetu
            cbo季節F.DisplayMember = "NM"

            cbo季節T.DataSource = gdtbKisetu
            cbo季節T.DisplayMember = "NM"

            '初期表示の設定
            gobjSName.mintKaisya = gintIni会社
            gobjSName.mintMain = 3
            gobjSName.mlngSub = 0
            If gobjSName.fncSname_Check() = True Then
                gstrFreeCodeName(2) = gobjSName.mstrSname_Name
            Else
                gstrFreeCodeName(2) = vbNullString
            End If
        End If

        '項目20:免税区分選択の場合
        If gudt項目Data(C_免税区分).mintFlag = 1 Then
            '　免税区分用コンボボックスに免税区分を設定
            Call subGetMenkbn(gdtbMenzei)

            ' Tax-exemption values come from subGetMenkbn rather than subGetSname, and no initial
            ' display name is set for them.
            cbo免税区分F.DataSource = gdtbMenzei
            cbo免税区分F.DisplayMember = "NM"

            cbo免税区分T.DataSource = gdtbMenzei
            cbo免税区分T.DisplayMember = "NM"
        End If

    End Sub


    '---------------------------------------------------------------------------------------------------------
    '　Ｆキー押下時処理処理
    '---------------------------------------------------------------------------------------------------------
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Dim intIdx As Integer
        Dim dtr As DataRow
        Dim frmChkKbn As FrmH0561MT_設定

        ' The message area 5 is cleared on every key press, so a message from an earlier key does
        ' not linger.
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        Select Case e
            Case CntFP.cntFncF1
                Call Me.Close()
            Case CntFP.cntFncF3
                Call sub画面初期化()
                ' After resetting the screen, focus moves to the control that follows rbn商品売上 in
                ' tab order.
                Call Me.SelectNextControl(rbn商品売上, True, True, True, True)

            Case CntFP.cntFncF6
                Call Sub前回抽出取消()

            Case CntFP.cntFncF11
                CntFP.mcntFPstrMsg = "抽出中です。"
                CntFP.cntsubFP_Disp(5)
                ' Refresh repaints the panel straight away so the "extracting" message is visible
                ' while the synchronous query blocks the UI thread.
                CntFP.Refresh()

                Call Sub検索実行処理()

                CntFP.mcntFPstrMsg = "抽出終了しました。"
                CntFP.cntsubFP_Disp(5)

            Case CntFP.cntFncF12
                Dim intcnt As Integer
                ' Hands the extracted rows to the list form as parallel arrays: TENPO(i) and
                ' SYOHN(i) come from the same row of gdtbSYOHN.
                intcnt = gdtbSYOHN.Rows.Count()

                With gFrm商品抽出一覧
                    .SyohnTenpoLock = gintSyohnTenpoLock
                    .項目定義_File = mstr商品抽出一覧_File
                    .lng担当者 = CntHP.mcntHP_NAME(8)
                    .HeaderTitle = Replace(Replace(gudt項目Data(C_タイトル).mstrMemo1, "　", ""), " ", "")
                    ' ReDim with the row count gives count + 1 elements. With 3 rows, the arrays
                    ' hold indices 0 to 3, SYOHN_Max is 3, the loop fills 0 to 2, and index 3
                    ' keeps its default 0.
                    ReDim .SYOHN(intcnt)    'As Long
                    ReDim .TENPO(intcnt)    'As Integer
                    .SYOHN_Max = intcnt
                    For intIdx = 0 To intcnt - 1
                        dtr = gdtbSYOHN.Rows(intIdx)

                        .TENPO(intIdx) = CType(dtr("TENPO"), Integer)
                        .SYOHN(intIdx) = CType(dtr("CD"), Long)
                    Next
                    ' The list form gets the same master tables that feed this form's combo boxes,
                    ' not copies built here.
                    .dtbTENPO = gdtbTenpo
                    .dtbBUMON = gdtbBumon
                    .dtbSIIRE = gdtbSiire
                    .dtbMAKER = gdtbMaker

                    Call .ShowDialog()
                End With


            Case CntFP.cntFncF13
                gblnChk_Cancel = True
                ' Tag 0 makes subHome_Key_Down run its staff-code picker instead of a From or To
                ' field lookup.
                Call subHome_Key_Down(0)

            Case CntFP.cntFncF17
                ' A new settings form is created for each F17 press and disposed after its modal
                ' dialog closes. Panel area 1 is then redrawn.
                frmChkKbn = New FrmH0561MT_設定
                Call frmChkKbn.ShowDialog()
                frmChkKbn.Dispose()
                frmChkKbn = Nothing
                CntFP.cntsubFP_Disp(1)

            Case Else
                ' Any other key clears a pending error flag. A single unhandled key press
                ' therefore consumes one error.
                If gblnERR_On = True Then
                    gblnERR_On = False
                    Exit Sub
                End If
        End Select

    End Sub

    'Homeキー起動時動作
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        '20131029 追加START --------------------------------------------------------------------------
        Dim intMAIN As Integer
        ' Tags come in From/To pairs that share one item definition. Tags 1 and 2 give Int(1) and
        ' Int(1.5), both 1, and tags 3 and 4 give 2. Tag 0 gives Int(0.5), which is 0.
        intMAIN = gudt項目Data(Int((intTag + 1) / 2)).mintHome
        Dim intSUB As Integer = 0
        '20131029 追加END ----------------------------------------------------------------------------
        Dim frmMASTER_GET As New frmMASTER_GET.mfrmMASTER_GET

        ' A mintHome of 0 means no picker for this item. This includes tag 0, so the staff picker
        ' below also needs a nonzero mintHome on item 0.
        If intMAIN = 0 Then Exit Sub

        '↓↓2014/09/04 ADD -------------------------------------------------------------------
        If intMAIN = 900 Then
            '「月初日」～「日付」
            Call subCalender_Syori()
            ' An item whose mintHome is 900 opens the calendar routine instead of the master
            ' picker, and nothing below runs.
            Exit Sub
        End If
        '↑↑2014/09/04 ADD -------------------------------------------------------------------

        '↓↓DATE 2015.08.20 DEBUG 89
        With frmMASTER_GET
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate
            '↑↑DATE 2015.08.20 DEBUG 89

            ''↓↓2014/11/11 ADD -------------------------------------------------------------------
            If intMAIN = 1308 Then
                ' The three combined codes 1308, 1306 and 1303 all select master 13. The sub kind
                ' is set to colour, size or the literal 3 respectively.
                intMAIN = 13
                intSUB = C_SUB_カラー
            End If
            If intMAIN = 1306 Then
                intMAIN = 13
                intSUB = C_SUB_サイズ
            End If
            If intMAIN = 1303 Then
                intMAIN = 13
                intSUB = 3
            End If
            ''↑↑2014/11/11 ADD -------------------------------------------------------------------

            .mblnInCond1_Flag = False
            ' Both input conditions are reset before any branch sets them, so every lookup starts
            ' from no filter.
            .mstrInCond1_Name = vbNullString
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = vbNullString
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInMaster = intMAIN
            .mintInMasterSub = intSUB
            .mintInKaisya = gintIni会社

            'Homeキー在庫管理選択禁止フラグ解除
            gblnChk_Cancel = True

            '20131029 追加START --------------------------------------------------------------------------
            If intTag = 0 Then
                ' For tag 0, the master is forced to 14 whatever mintHome said. The range 0 to
                ' 99999 is supplied, but the condition flag stays False.
                .mintInMaster = 14
                .mstrInCond1_Name = "担当者コード:"
                .mlngInCond1_From = 0
                .mlngInCond1_To = 99999
            End If

            ' Only master 30 receives a maker condition, built from the maker item's settings and
            ' the current maker From/To textboxes.
            If intMAIN = 30 Then

                'メーカー　最終
                If gudt項目Data(C_メーカー).mintFlag = 0 Then

                    ' When the maker field is not shown, the full range 0 to 999999999 is passed
                    ' with the condition switched on.
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = Replace(gudt項目Data(C_メーカー).mstrName, "*", "")
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 999999999

                Else

                    'メーカーFromToが同じor最後の場合
                    If gudt項目Data(C_メーカー).mintToTxtFlag = 0 OrElse CType(Me.txtメーカF.Text, Integer) = CType(Me.txtメーカT.Text, Integer) Then

                        ' With no To textbox, or From equal to To, the range collapses to the
                        ' single From code. For example, 12 and 12 give From = To = 12.
                        .mblnInCond1_Flag = False
                        .mstrInCond1_Name = Replace(gudt項目Data(C_メーカー).mstrName, "*", "")
                        .mlngInCond1_From = CType(Me.txtメーカF.Text, Integer)
                        .mlngInCond1_To = CType(Me.txtメーカF.Text, Integer)

                    Else

                        ' In the remaining case the condition is switched on with the typed From
                        ' and To maker codes as the range.
                        .mblnInCond1_Flag = True
                        .mstrInCond1_Name = Replace(gudt項目Data(C_メーカー).mstrName, "*", "")
                        .mlngInCond1_From = CType(Me.txtメーカF.Text, Integer)
                        .mlngInCond1_To = CType(Me.txtメーカT.Text, Integer)

                    End If
                End If

            End If

            If .mblnInCond1_Flag = True Then
                ' The picker is made taller to fit the extra condition rows: 500 for the first
                ' condition and 525 when the second is also on.
                .Height = 500

                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If

            'Homeキー在庫管理選択禁止フラグ解除
            gblnChk_Cancel = True
            '20131029 追加END ----------------------------------------------------------------------------

            Call .ShowDialog()

            If .mblnOutFlag = True Then

                '20131029 追加START --------------------------------------------------------------------------
                If intTag = 0 Then
                    ' The chosen staff code goes into header field 8, which F12 also reads. Format
                    ' "####0" writes it without leading zeros, for example 42 becomes "42".
                    CntHP.mcntHP_NAME(8) = Format(.mlngOutCD, "####0")

                    ' ''↓↓2014/09/11 ADD -------------------------------------------------------------------
                    gblnChk_Cancel = False
                    ' The cancel flag is cleared before subTANTO_Get(True) runs, and the function
                    ' keys are refreshed after focus moves on.
                    Call subTANTO_Get(True)
                    '↑↑2014/09/11 ADD -------------------------------------------------------------------
                    Call SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Call subFkey_Function()
                Else
                    Select Case intTag

                        Case 1
                            ' Each tag writes to one From or To textbox and its label, then moves
                            ' focus on. Tags with no case here, such as 11 to 14, leave the screen
                            ' unchanged.
                            Me.txt店舗F.Text = Format(.mlngOutCD, "#0")
                            Me.lbl店舗F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 2
                            Me.txt店舗T.Text = Format(.mlngOutCD, "#0")
                            Me.lbl店舗T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 3
                            Me.txt部門F.Text = Format(.mlngOutCD, "#0")
                            Me.lbl部門F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 4
                            Me.txt部門T.Text = Format(.mlngOutCD, "#0")
                            Me.lbl部門T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 5
                            Me.txt仕入F.Text = Format(.mlngOutCD, "#0")
                            Me.lbl仕入F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 6
                            Me.txt仕入T.Text = Format(.mlngOutCD, "#0")
                            Me.lbl仕入T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 7
                            Me.txtメーカF.Text = Format(.mlngOutCD, "#0")
                            Me.lblメーカF.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 8
                            Me.txtメーカT.Text = Format(.mlngOutCD, "#0")
                            Me.lblメーカT.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 9
                            Me.txtクラスF.Text = Format(.mlngOutCD, "#0")
                            Me.lblクラスF.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 10
                            Me.txtクラスT.Text = Format(.mlngOutCD, "#0")
                            Me.lblクラスT.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            '↓↓2014/09/10 ADD -------------------------------------------------------------------
                        Case 15
                            Me.txt担当者F.Text = Format(.mlngOutCD, "#0")
                            Me.lbl担当者F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 16
                            Me.txt担当者T.Text = Format(.mlngOutCD, "#0")
                            Me.lbl担当者T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            '↑↑2014/09/10 ADD -------------------------------------------------------------------

                        Case 23
                            ' Part numbers are taken from the string code mstrOutCD rather than
                            ' the numeric mlngOutCD used by the other tags.
                            Me.txt品番F.Text = .mstrOutCD.Trim
                            Me.lbl品番F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 24
                            Me.txt品番T.Text = .mstrOutCD.Trim
                            Me.lbl品番T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 25
                            Me.txtカラーF.Text = Format(.mlngOutCD, "#0")
                            Me.lblカラーF.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 26
                            Me.txtカラーT.Text = Format(.mlngOutCD, "#0")
                            Me.lblカラーT.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 27
                            Me.txtサイズF.Text = Format(.mlngOutCD, "#0")
                            Me.lblサイズF.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 28
                            Me.txtサイズT.Text = Format(.mlngOutCD, "#0")
                            Me.lblサイズT.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 33
                            Me.txt季節F.Text = Format(.mlngOutCD, "#0")
                            Me.lbl季節F.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        Case 34
                            Me.txt季節T.Text = Format(.mlngOutCD, "#0")
                            Me.lbl季節T.Text = .mstrOutNM.Trim
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)



                    End Select
                End If
                '20131029 追加END ----------------------------------------------------------------------------

            Else
                '20131029 追加START --------------------------------------------------------------------------
                If intTag = 0 Then
                    ' When the staff picker is cancelled, only the function keys are refreshed.
                    ' Cancelling any other picker changes nothing.
                    Call subFkey_Function()
                End If
                '20131029 追加END ----------------------------------------------------------------------------
            End If
        End With
        '↑↑DATE 2015.08.20 DEBUG 89
        frmMASTER_GET.Dispose()
        ' The picker form is disposed after each use, so every Home-key press works with a new
        ' instance.
        frmMASTER_GET = Nothing
    End Sub


End Class

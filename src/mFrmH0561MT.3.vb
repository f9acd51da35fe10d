' Sets up a range-selection form for product and sales extraction. At load it opens or reuses the
' shared database connection and hands it, with the common DB object, to every master lookup
' helper. It then copies the XML initial settings into globals and reads the screen definition.
' When the form is shown it builds the From/To text box table and the header and function-key
' bars, and waits for a staff code. Radio buttons set the mode in gint処理 (1 product only, 2 sales
' only, 3 both); SubTab_control and Tab選択_Selected keep the visible tab consistent with that mode.
Imports System.Text                      'StringBuilder参照時に必要

Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "共通項目"
    ''' <summary>
    ''' Order matters here: the local path must be set before pfc共通開始, and the connection must be
    ''' settled before it is handed to the helper objects below. Each failure shows a message and
    ''' ends the whole program with End.
    ''' </summary>
    Private Sub mFrmH0561MT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Kept so the header can show it as slot 2 in the Shown handler.
        gstrVER = "Ver " & Me.ProductVersion

        'システムメニューボタン
        ControlBox = False
        Text = " "

        'リサイズ禁止
        Me.SizeGripStyle = SizeGripStyle.Hide
        FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

        gstrAPL_PATH = Application.StartupPath

        '----------------------------------------
        'COMMON DB初期処理

        'ローカルパス設定
        gobjCommDB.mstrPATH = gstrAPL_PATH

        '初期処理（前処理）
        If gobjCommDB.pfc共通開始() = False Then
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            End
        End If

        'DB接続
        If gcnnMate.State = ConnectionState.Closed Then
            ' If the shared connection is closed, the common DB opens one and it becomes the
            ' global connection, with mblnDBOpen set to True to record that this form opened it.
            ' If it is already open, the common DB adopts it and mblnDBOpen stays False.
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                End
            Else
                gcnnMate = gobjCommDB.mcnnMate
                mblnDBOpen = True
            End If
        Else
            gobjCommDB.mcnnMate = gcnnMate
            mblnDBOpen = False
        End If

        '各関連クラスに接続情報設定
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate

        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate

        gobjHinban.mcnnMate = gobjCommDB.mcnnMate

        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate
        '---------------------------------
        '各関連クラスインスタンス生成

        gobjTenpo.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB

        gobjBumon.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjClass.mobjcommDB = gobjCommDB

        gobjHinban.mobjcommDB = gobjCommDB


        'データベースシステム日付取得
        Call gobjCommDB.pfcGetSysdate()
        ' The start date and time come from the values that pfcGetSysdate leaves in the common DB
        ' object, not from the local clock.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        'ユーザー初期情報読込み

        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者

        gintIni複数起動 = gobjCommDB.Xml初期設定.Xml複数起動

        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last

        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH

        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH

        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG

        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック

        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord

        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo


        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni週開始曜日 = gobjCommDB.Xml初期設定.Xml週開始曜日
        gintIniTotalPage = gobjCommDB.Xml初期設定.XmlTotalPage
        gintIniDMType = gobjCommDB.Xml初期設定.XmlDMType

        'その他名称が含まれているデータを取得する
        gintSyohnTenpoLock = 0
        ' The other-name record is looked up with the key company from settings, main 999 and sub
        ' 40. Only when the lookup succeeds does its VALUE1 become the store lock; otherwise the
        ' lock stays 0. A lock of 1 sends the first focus to the department box instead of the
        ' store box.
        With (gobjSName)

            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 40

            'その他名称の取得とentry_flg
            If .fncその他名_get() Then
                gintSyohnTenpoLock = System.Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If

        End With

        '商品マスタクラスにコピー
        gobjSyohn.mintSyohnTenpoLock = gintSyohnTenpoLock

#End Region

#Region "自由項目"

        'コマンドラインで取得した内容を渡す
        mstrCommand = Microsoft.VisualBasic.Command()

        '画面定義ファイルの名称、文字コード、シリアライザー
        mstr画面定義_File = "\" & gstrPGMID & ".xml"
        ' The encoding and serializer are set up here, ahead of the screen definition read that
        ' follows.
        Shift_JIS = Encoding.GetEncoding("Shift_JIS")
        serializer = New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

        'XMLファイルの読込み
        Call subXml_画面定義_Read()
        '画面定義ファイル異常で閉じた場合は終了
        If IsDisposed Then Exit Sub

        'コンボボックスデータ設定
        subCboデータ設定()

        'TAB選択の描画
        Tab選択.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Owner-draw mode hands all tab header painting to TabCon_Draw.
        AddHandler Tab選択.DrawItem, AddressOf TabCon_Draw

#End Region

    End Sub

    Private Sub mFrmH0561MT_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        'Load中に閉じた場合は何もしない
        If IsDisposed Then Exit Sub

#Region "共通項目2"

        ' Slots hold the boxes in From/To pairs, so slots 2n-1 and 2n belong to item n. Slots 29
        ' and 30 both hold txtメーカー名称.
        gcntTextBox(1) = txt店舗F
        gcntTextBox(2) = txt店舗T
        gcntTextBox(3) = txt部門F
        gcntTextBox(4) = txt部門T
        gcntTextBox(5) = txt仕入F
        gcntTextBox(6) = txt仕入T
        gcntTextBox(7) = txtメーカF
        gcntTextBox(8) = txtメーカT


        gcntTextBox(9) = txtクラスF
        gcntTextBox(10) = txtクラスT
        gcntTextBox(11) = txtレポートF
        gcntTextBox(12) = txtレポートT
        gcntTextBox(13) = txt商品F
        gcntTextBox(14) = txt商品T
        gcntTextBox(15) = txt担当者F
        gcntTextBox(16) = txt担当者T

        gcntTextBox(17) = txt棚番号F
        gcntTextBox(18) = txt棚番号T
        gcntTextBox(19) = txt登録日付F
        gcntTextBox(20) = txt登録日付T
        gcntTextBox(21) = txt最終売上F
        gcntTextBox(22) = txt最終売上T
        gcntTextBox(23) = txt品番F
        gcntTextBox(24) = txt品番T

        gcntTextBox(25) = txtカラーF
        gcntTextBox(26) = txtカラーT
        gcntTextBox(27) = txtサイズF
        gcntTextBox(28) = txtサイズT
        gcntTextBox(29) = txtメーカー名称
        gcntTextBox(30) = txtメーカー名称
        gcntTextBox(31) = txt速報在庫F
        gcntTextBox(32) = txt速報在庫T
        gcntTextBox(33) = txt季節F
        gcntTextBox(34) = txt季節T
        gcntTextBox(35) = txtカラー名称F
        gcntTextBox(36) = txtカラー名称T
        gcntTextBox(37) = txtサイズ名称F
        gcntTextBox(38) = txtサイズ名称T
        gcntTextBox(39) = txt免税区分F
        gcntTextBox(40) = txt免税区分T

        Dim intLoop As Integer

        'テキストボックス入力チョンボ禁止
        For intLoop = 1 To gintMax項目 * 2
            ' The slot number stored in Tag is read back by the GotFocus handler and by the Home
            ' key to find the box's item.
            gcntTextBox(intLoop).Tag = intLoop

            ' Comparing against the previous slot attaches the handlers only once to the box
            ' shared by slots 29 and 30. Its Tag ends as 30, which still maps to item 15, since
            ' (29+1)\2 and (30+1)\2 are both 15.
            If Not gcntTextBox(intLoop) Is Nothing AndAlso gcntTextBox(intLoop) IsNot gcntTextBox(intLoop - 1) Then
                AddHandler gcntTextBox(intLoop).Leave, AddressOf subTextBox_Leave
                AddHandler gcntTextBox(intLoop).GotFocus, AddressOf subTextBox_GotFocus
                AddHandler gcntTextBox(intLoop).MouseClick, AddressOf subTextBox_MouseClick
            End If
        Next


        'ヘッダー表示
        Call CntHP.mcntHP_Init()

        'ファンクションキー表示
        Call CntFP.mcntFP_Init()

        ' The title comes from the screen definition's title item. The Format mask "####0" prints
        ' the number with no leading zeros and at least one digit, so store 7 shows as "7".
        CntHP.mcntHP_NAME(0) = gudt項目Data(C_タイトル).mstrMemo1.Trim
        CntHP.mcntHP_NAME(1) = gstrPGMID
        CntHP.mcntHP_NAME(2) = gstrVER
        CntHP.mcntHP_NAME(3) = "店舗番号:"
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
        CntHP.mcntHP_NAME(5) = "端末番号:"
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
        CntHP.mcntHP_NAME(7) = "担当者:"
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

        Call CntHP.mcntHP_Disp()

        '未使用ファンクションキー初期設定
        CntFP.mcntFPintF_FUNC(0) = True
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F" & F中止
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        CntFP.mcntFPintF_FUNC(F取消) = False
        CntFP.mcntFPstrL_NAME(F取消) = "F" & F取消
        CntFP.mcntFPstrB_NAME(F取消) = "前回取消"
        CntFP.mcntFPcolBColor(F取消) = Color.White
        CntFP.mcntFPcolFColor(F取消) = Color.Orange

        CntFP.mcntFPintF_FUNC(F検索) = True
        CntFP.mcntFPstrL_NAME(F検索) = "F" & F検索
        CntFP.mcntFPstrB_NAME(F検索) = "抽出"
        CntFP.mcntFPcolBColor(F検索) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F検索) = Color.DarkGreen

        CntFP.mcntFPintF_FUNC(F実行) = False
        CntFP.mcntFPstrL_NAME(F実行) = "F" & F実行
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        CntFP.mcntFPintF_FUNC(F担当) = True
        ' The label text is fixed as F1 here (and F5 for 設定 below), whatever value the F担当 and F設定
        ' indexes hold.
        CntFP.mcntFPstrL_NAME(F担当) = "F" & 1
        CntFP.mcntFPstrB_NAME(F担当) = "担当者"
        CntFP.mcntFPcolBColor(F担当) = Color.LightGray
        CntFP.mcntFPcolFColor(F担当) = Color.Black

        CntFP.mcntFPintF_FUNC(F設定) = True
        CntFP.mcntFPstrL_NAME(F設定) = "F" & 5
        CntFP.mcntFPstrB_NAME(F設定) = "設定"
        CntFP.mcntFPcolBColor(F設定) = Color.LightGray
        CntFP.mcntFPcolFColor(F設定) = Color.Black


        '１０個目以降の表示⇔非表示を切り替え
        For intLoop = 1 To 24
            ' This snapshot of the enable flags is what subFkey_Function later restores.
            gFkey(intLoop) = CntFP.mcntFPintF_FUNC(intLoop)
        Next intLoop

        ' Page 1 is the normal bar. Holding Shift switches to page 2 in KeyDown, and KeyUp
        ' switches it back.
        Call CntFP.cntsubFP_Disp(1)

        'XMLファイルの読込み
        Call subXml_画面定義_Read()

        '商品抽出一覧の列を作成
        Call Sub商品_DataTable_New()


        '画面初期化
        Call sub画面初期化()

        ' Checking this button raises CheckedChanged, which sets mode 1. The mode is set again
        ' below because no event fires if the button was already checked.
        rbn商品のみ.Checked = True
        rbn商品売上.Enabled = True
        rbn売上のみ.Enabled = True


        gint処理 = 1
        SubTab_control()


        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

        ' The first call loads the configured staff. Further calls repeat until header slot 8
        ' holds a code above zero, so the form cannot be used without a staff number.
        subTANTO_Get(True)     '初期設定をセットする
        Do Until CLng(CntHP.mcntHP_NAME(8)) > 0
            subTANTO_Get(False)
        Loop
        CntHP.mcntHP_Disp()

#End Region

        '基本的にフォーカスは店舗にセットする
        SelectNextControl(rbn商品売上, True, True, True, True)

        NnsTextBox.NnsTextBox.NnsExitCheckSh = True


        gblnChk_Cancel = False

        ' The store From box gets first focus only when the store lock is off and the
        ' processing-store setting is 99999. Every other case starts at the department From box.
        If gintSyohnTenpoLock = 1 Then
            txt部門F.Focus()
        Else
            If gintIni処理店舗 = 99999 Then
                txt店舗F.Focus()
            Else
                txt部門F.Focus()
            End If
        End If

    End Sub


    'Chk項目処理(Commandから呼び込み)
    Private Sub subCommand_処理()

        'commandは２項目目を読み込み
        With gudtラジオボックス項目Data(2)
            ' Only item 2 with flag 1 is affected. Command parameter values 1 to 5 check the
            ' matching box, and empty, non-numeric, 0, 6 or any other value check box 6. For
            ' example, "3" checks box 3 and "abc" checks box 6. Flags are only set to True here,
            ' never cleared.
            If .mintFlag = 1 Then
                'コマンドパラメータの区分対応
                If gudtCommandData(1).mstrCommand = Nothing Then
                    .mblnchkNm6_Chk = True
                ElseIf Not IsNumeric(gudtCommandData(1).mstrCommand) Then
                    .mblnchkNm6_Chk = True
                Else
                    Select Case CType(gudtCommandData(1).mstrCommand, Integer)

                        Case 0
                            .mblnchkNm6_Chk = True

                        Case 1
                            .mblnchkNm1_Chk = True

                        Case 2
                            .mblnchkNm2_Chk = True

                        Case 3
                            .mblnchkNm3_Chk = True

                        Case 4
                            .mblnchkNm4_Chk = True

                        Case 5
                            .mblnchkNm5_Chk = True

                        Case 6
                            .mblnchkNm6_Chk = True

                        Case Else
                            .mblnchkNm6_Chk = True

                    End Select
                End If
            End If
        End With

    End Sub

    'ファンクションキーの再表示
    Private Sub subFkey_Function()
        Dim intLoop As Integer

        ' Restores the enable flags saved in gFkey, undoing any changes made since, and redraws
        ' page 1.
        For intLoop = 1 To 24
            CntFP.mcntFPintF_FUNC(intLoop) = gFkey(intLoop)
        Next intLoop

        Call CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub subTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Maps the slot number to its item, so both halves of a pair share one definition: Tag 5
        ' (txt仕入F) and Tag 6 (txt仕入T) both give item 3.
        Dim intIdx As Integer = (CInt(CType(sender, TextBox).Tag) + 1) \ 2

        ' An item with TabStop 0 is skipped. The cancel flag is raised and focus moves on to the
        ' next control; otherwise the item's memo is shown as guidance.
        If gudt項目Data(intIdx).mintTabStop = 0 Then
            gblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Else
            lblMemo1.Text = gudt項目Data(intIdx).mstrMemo1
        End If
    End Sub

    Private Sub subTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While an error is being shown, leaving a box records nothing, so gconCONTROL keeps its
        ' earlier value.
        If gblnERR_On Then
            Exit Sub
        End If

        ' Records the form's active control at the time of leaving and drops any selection in the
        ' box being left.
        gconCONTROL = Me.ActiveControl
        CType(sender, TextBox).SelectionLength = 0
    End Sub

    Private Sub subTextBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Selecting everything on click lets typed input replace the old value.
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub gbx対象範囲_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbx対象範囲.GotFocus
        lblMemo1.Text = Nothing
    End Sub

    Private Sub rbn商品売上_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn商品売上.CheckedChanged
        ' The checked button turns red and sets mode 3, which shows both tabs. The unchecked one
        ' returns to black.
        If rbn商品売上.Checked Then
            rbn商品売上.ForeColor = Color.Red
            gint処理 = 3
            SubTab_control()
        Else
            rbn商品売上.ForeColor = Color.Black
        End If
    End Sub

    Private Sub rbn商品売上_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn商品売上.GotFocus
        lblMemo1.Text = Nothing
    End Sub

    Private Sub rbn商品のみ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn商品のみ.CheckedChanged
        ' Mode 1 shows only the product tab.
        If rbn商品のみ.Checked Then
            rbn商品のみ.ForeColor = Color.Red
            gint処理 = 1
            SubTab_control()
        Else
            rbn商品のみ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub rbn商品のみ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn商品のみ.GotFocus
        lblMemo1.Text = Nothing
    End Sub

    Private Sub rbn売上のみ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn売上のみ.CheckedChanged
        ' Mode 2 shows only the sales tab.
        If rbn売上のみ.Checked Then
            rbn売上のみ.ForeColor = Color.Red
            gint処理 = 2
            SubTab_control()
        Else
            rbn売上のみ.ForeColor = Color.Black
        End If
    End Sub

    'TAB表示の切り替え
    Private Sub SubTab_control()
        ' Both titles are cleared first, so a tab the mode does not use draws with an empty
        ' header. Mode 3 renames tab 0 to 自由選択 and shows both. A mode other than 1 to 3 leaves
        ' both blank and the selected tab unchanged.
        Tab商品選択.Text = ""
        Tab売上選択.Text = ""

        Select Case gint処理
            Case 1
                Tab商品選択.Text = "商品選択"
                Tab選択.SelectedIndex = 0
            Case 2
                Tab売上選択.Text = "売上選択"
                Tab選択.SelectedIndex = 1
            Case 3
                Tab商品選択.Text = "自由選択"
                Tab売上選択.Text = "売上選択"
                Tab選択.SelectedIndex = 0
        End Select
    End Sub

    Private Sub Tab選択_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab選択.Selected
        ' Undoes a switch the mode does not allow: mode 2 is pushed back to tab 1, mode 1 back to
        ' tab 0, and mode 3 may use either tab. The reassignment raises this event again, and that
        ' second pass then passes unchanged.
        Select Case Tab選択.SelectedIndex
            Case 0
                If gint処理 = 2 Then
                    Tab選択.SelectedIndex = 1
                End If
            Case 1
                If gint処理 = 1 Then
                    Tab選択.SelectedIndex = 0
                End If
        End Select
    End Sub

    'TAB選択の描画
    Private Sub TabCon_Draw(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim brushBack, brushFore As Brush
        Dim tabCtl As TabControl = CType(sender, TabControl)
        Dim rectText As Rectangle
        Dim sfText As StringFormat
        Dim strTabText As String = tabCtl.TabPages(e.Index).Text

        sfText = New StringFormat()
        rectText = New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        sfText.Alignment = StringAlignment.Center
        sfText.LineAlignment = StringAlignment.Center

        ' The selected tab is drawn as red text on a transparent fill, and the others as gray text
        ' on white, centred in the tab bounds.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            brushFore = Brushes.Red
            brushBack = Brushes.Transparent
        Else
            brushFore = Brushes.Gray
            brushBack = Brushes.White
        End If

        e.Graphics.FillRectangle(brushBack, e.Bounds)
        e.Graphics.DrawString(strTabText, e.Font, brushFore, rectText, sfText)
    End Sub

    Private Sub mFrmH0561MT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Function keys first move focus to the function bar, then report the key's slot to it.
        ' Home passes the active control's Tag, which for a text box is its slot number.
        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(2)
        ElseIf e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            CntFP.Focus()
            ' F1 gives 1 and F24 gives 24, matching the function bar's slot numbers.
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        ElseIf e.KeyCode = Keys.Home Then
            subHome_Key_Down(CInt(Me.ActiveControl.Tag))
        ElseIf e.KeyCode = Keys.Up Then
            ' Arrow and page keys raise the cancel flag before moving focus. Up and Down step
            ' backward and forward from the current control, while PageUp and PageDown step
            ' relative to rbn商品売上.
            gblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            gblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.PageUp Then
            gblnChk_Cancel = True
            Me.SelectNextControl(rbn商品売上, True, True, True, True)
        ElseIf e.KeyCode = Keys.PageDown Then
            gblnChk_Cancel = True
            Me.SelectNextControl(rbn商品売上, False, True, True, True)
        End If
    End Sub

    Private Sub mFrmH0561MT_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(1)
        End If
        ' Every key release is marked as handled, not only Shift.
        e.Handled = True
    End Sub

    Private Sub Tab商品選択_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab商品選択.GotFocus
        ' Entering the product tab page sends focus straight to the store From box.
        txt店舗F.Focus()
    End Sub

End Class

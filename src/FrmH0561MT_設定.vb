''' <summary>
''' A settings form that is opened only after the super password is confirmed. On Shown it sets up
''' the header and registers F1 (終了), F3 (中止) and F12 (実行) on the function-key panel with their
''' labels and colours. It copies the panel's enable flags into Fkey, shows the panel and then runs
''' the password check. If the entered password does not match the configured value, the form closes
''' from inside that same Shown handler. Keyboard F1–F12 presses go to the panel as key numbers
''' 1–12, and the panel raises cntFkey_Down back into this form.
''' </summary>
Public Class FrmH0561MT_設定
    ''' <summary>
    ''' Indexed by function-key number from 1 to 24 and filled from the panel's enable flags at the
    ''' end of the Shown setup.
    ''' </summary>
    Private Fkey(24) As Boolean
    '---------------------------------------------------------------
    'ファンクションキー定義
    '---------------------------------------------------------------
    Const F終了 As Integer = 1
    Const F中止 As Integer = 3
    Const F実行 As Integer = 12

    Private Sub FrmH0561MT_設定_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Cntコントロールコード等セット
        CntHP.mcntHP_Init() '初期化

        CntFP.mcntFP_Init() '初期化

        'ヘッダー、Ｆキー作成
        CntHP.mcntHP_NAME(0) = "商品抽出　設定"
        CntHP.mcntHP_Disp()

        'Ｆキー作成
        CntFP.mcntFPintF_FUNC(0) = True
        '----１-----------------------------------------------------
        CntFP.mcntFPintF_FUNC(F終了) = True
        ' The key label comes from the constant itself, so F12 gives "F12" and F3 gives "F3".
        CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了.ToString()
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        '----3-----------------------------------------------------
        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F" & F中止.ToString()
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        '----１２-----------------------------------------------------
        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F" & F実行.ToString()
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        '全てFalseで初期化後、初期設定へ
        For Loop_CNT As Integer = 1 To 24
            ' This copy runs after every registration above, so Fkey matches the panel's final
            ' enable state. Any key registered later would not show up here.
            Fkey(Loop_CNT) = CntFP.mcntFPintF_FUNC(Loop_CNT)
        Next

        CntFP.cntsubFP_Disp(1)

        '処理開始
        Call sub処理開始()

    End Sub

    Private Sub FrmH0561MT_設定_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys.F1 to Keys.F12 are consecutive values in the Keys enumeration, so subtracting
        ' Keys.F1 and adding 1 turns F3 into 3 and F12 into 12. F13 and above never reach the
        ' panel from here.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' The panel gets the key number and decides whether to raise cntFkey_Down, which
            ' arrives in the handler below.
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    ''' <summary>
    ''' e is the 1-based key number raised by the panel. Only F1 takes an action here: it closes the
    ''' form.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(e As Integer) Handles CntFP.cntFkey_Down
        '---------------------------------------------------------------
        'Ｆキーのイベント
        '---------------------------------------------------------------
        Select Case e
            Case F終了     '------------------------------------------------------------F1
                Me.Close()
            Case F中止     '------------------------------------------------------------F3
            Case F実行     '------------------------------------------------------------F12
        End Select

    End Sub

    Private Sub sub処理開始()
        'スーパーパスワードを入力（設定ファイル読み込み）して、一致すれば処理実行可
        gobjPassWord.ShowDialog()
        ' An integer comparison against the super password loaded from the settings file. Any
        ' mismatch, including a cancelled dialog that leaves a different value, closes the form.
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            MsgBox("パスワードが違います。処理を終了します。")
            Me.Close()
        Else
        End If
    End Sub
End Class

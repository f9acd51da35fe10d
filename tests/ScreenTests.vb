''' <summary>Jobs 1 (layout), 10, 11 and 12 on the shared form: F3, mode buttons, settings screen, keys.</summary>
<Collection("Main"), Trait("Run", "Main")>
Public Class ScreenTests

    ''' <summary>
    ''' App.Reset() runs first so every test starts from the same shared form.
    ''' </summary>
    Public Sub New()
        App.Reset()
    End Sub

    Private Shared Function Visible(ByVal strName As String) As Boolean
        ' Control.Visible is read on the UI thread, and in WinForms it is also False when a parent
        ' is hidden.
        Return App.Ui(Function() App.Ctl(Of Control)(strName).Visible)
    End Function

    <Fact>
    Public Sub F3ResetsRangesNamesListAndCount()
        App.Range("部門", "20", "20")
        App.Enter("txt登録日付F", "2026/01/01")
        App.Enter("txt季節F", "1")
        ' F11 runs before F3 so there is a list and a count for F3 to clear; afterwards the table
        ' has no rows and key 12 is off.
        App.FKey(11)
        App.FKey(3)
        Assert.Equal({"0", "9999", "", "0000/00/00", "9999/99/99", "0", ""},
                     {App.Text("txt部門F"), App.Text("txt部門T"), App.Text("lbl部門F"), App.Text("txt登録日付F"), App.Text("txt登録日付T"), App.Text("lbl抽出商品"), App.Text("lbl季節F")})
        Assert.Equal(0, App.Ui(Function() gdtbSYOHN.Rows.Count))
        Assert.False(App.Ui(Function() App.Form.CntFP.mcntFPintF_FUNC(12)))
    End Sub

    <Fact>
    Public Sub LayoutReachesTheScreenAndASwitchedOffItemStaysHidden()
        ' These are the label caption, tab indexes 5 and 6, max length 6 and top 90 that the
        ' layout gives the supplier item.
        Assert.Equal({"仕入先*:", "5", "6", "6", "90"}, App.Ui(Function() New String() {
            App.Ctl(Of Label)("lbl仕入").Text, CStr(App.Ctl(Of TextBox)("txt仕入F").TabIndex), CStr(App.Ctl(Of TextBox)("txt仕入T").TabIndex),
            CStr(App.Ctl(Of TextBox)("txt仕入F").MaxLength), CStr(App.Ctl(Of TextBox)("txt仕入F").Top)}))
        Assert.True(Visible("txt品番F") AndAlso Visible("txt品番T"))
        ' The switched-off report item hides its caption and both boxes. The class item shows only
        ' its "from" box.
        Assert.False(Visible("lblレポート") OrElse Visible("txtレポートF") OrElse Visible("txtレポートT"))
        Assert.True(Visible("txtクラスF"))
        Assert.False(Visible("txtクラスT"))
    End Sub

    <Fact>
    Public Sub ModeButtonsSetTheModeAndTheTabs()
        ' The Finally block puts the shared form back in item-only mode even when an assert fails,
        ' and the last assert checks that reset.
        Try
            App.Ui(Sub() App.Ctl(Of RadioButton)("rbn売上のみ").PerformClick())
            ' Sales-only mode sets gint処理 to 2, blanks the item tab caption and selects tab 1.
            ' Choosing tab 0 in code still leaves tab 1 selected.
            Assert.Equal({"2", "", "売上選択", "1"}, TabState())
            App.Ui(Sub() App.Ctl(Of TabControl)("Tab選択").SelectedIndex = 0)
            Assert.Equal("1", TabState()(3))
            App.Ui(Sub() App.Ctl(Of RadioButton)("rbn商品売上").PerformClick())
            ' Combined mode sets 3, shows both captions and selects tab 0.
            Assert.Equal({"3", "自由選択", "売上選択", "0"}, TabState())
        Finally
            App.Ui(Sub() App.Ctl(Of RadioButton)("rbn商品のみ").PerformClick())
        End Try
        Assert.Equal({"1", "商品選択", "", "0"}, TabState())
    End Sub


    ''' <summary>gint処理, the two tab captions and the selected tab.</summary>
    Private Shared Function TabState() As String()
        ' All four values are strings so that one Assert.Equal can compare them together.
        Return App.Ui(Function() New String() {CStr(gint処理), App.Ctl(Of TabPage)("Tab商品選択").Text, App.Ctl(Of TabPage)("Tab売上選択").Text, CStr(App.Ctl(Of TabControl)("Tab選択").SelectedIndex)})
    End Function

    ''' <summary>Shift+F5 as the user presses it (opens the settings screen, without waiting).</summary>
    Private Shared Function ShiftF5() As IAsyncResult
        Return App.UiLater(Sub()
                               App.Key(App.Form, Keys.ShiftKey)
                               App.Key(App.Form, Keys.F5)
                           End Sub)
    End Function

    <Fact>
    Public Sub SettingsScreenOpensOnTheSuperPasswordAndF1ClosesIt()
        ' The super password opens the settings form. WaitDialog for the WinForms message box
        ' type, found by name, returning Nothing shows no message came up.
        Dim ar As IAsyncResult = ShiftF5()
        App.AnswerPassword("9999")
        Dim frm As Form = App.WaitDialog(GetType(FrmH0561MT_設定))
        Assert.NotNull(frm)
        Assert.Null(App.WaitDialog(GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm"), 1))
        ' The title is read from the first name field of the settings form's single header panel.
        Assert.Equal("商品抽出　設定", App.Ui(Function() frm.Controls.OfType(Of cntHaedPanel86.cntHeadPanel86).Single().mcntHP_NAME(0)))
        ' F1 on the settings form hides it and lets the Shift+F5 call end.
        App.Ui(Sub() App.Key(frm, Keys.F1))
        App.Await(ar)
        Assert.False(App.Ui(Function() frm.Visible))
    End Sub

    <Fact>
    Public Sub SettingsScreenClosesOnAWrongPassword()
        ' A wrong password gives this message, and afterwards no settings form is left visible.
        Dim ar As IAsyncResult = ShiftF5()
        App.AnswerPassword("1")
        Assert.Equal("パスワードが違います。処理を終了します。", App.AnswerMessageBox())
        App.Await(ar)
        Assert.False(App.Ui(Function() Application.OpenForms.OfType(Of FrmH0561MT_設定).Any(Function(f) f.Visible)))
    End Sub

    <Fact>
    Public Sub ArrowAndPageKeysMoveBetweenBoxesAndShiftShowsTheSecondRow()
        ' Down goes "from" to "to", Up comes back, a second Up reaches the store "to" box,
        ' PageDown goes to the first mode button and PageUp goes to the tab control.
        App.Ui(Sub() App.Ctl(Of TextBox)("txt部門F").Focus())
        Dim lstFocus As New List(Of String)
        For Each k As Keys In {Keys.Down, Keys.Up, Keys.Up, Keys.PageDown, Keys.PageUp}
            App.Ui(Sub() App.Key(App.Form.ActiveControl, k))
            lstFocus.Add(App.Ui(Function() App.Form.ActiveControl.Name))
        Next
        Assert.Equal({"txt部門T", "txt部門F", "txt店舗T", "rbn商品のみ", "Tab選択"}, lstFocus)

        ' Pressing Shift changes key 1's caption to the second row; the call with True brings back
        ' "終了".
        App.Ui(Sub() App.Key(App.Form, Keys.ShiftKey))
        Assert.Equal("担当者", ButtonText(1))
        App.Ui(Sub() App.Key(App.Form, Keys.ShiftKey, True))
        Assert.Equal("終了", ButtonText(1))
    End Sub

    ''' <summary>The caption of key button n on the main form's key bar.</summary>
    Private Shared Function ButtonText(ByVal intKey As Integer) As String
        ' Buttons are matched by Tag to the key number, and only the text after the last line feed
        ' of the caption is compared.
        Return App.Ui(Function() App.Form.CntFP.Controls.OfType(Of Button).Single(Function(b) CInt(b.Tag) = intKey).Text.Split(ControlChars.Lf).Last())
    End Function

End Class

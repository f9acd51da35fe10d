''' <summary>Jobs 2, 5 and 6: staff sign-in and change, master lookup, calendar.</summary>
<Collection("Main"), Trait("Run", "Main")>
Public Class LookupTests

    ''' <summary>
    ''' App.Reset() runs before every test because all "Main" tests share one running form, and each
    ''' assertion below assumes the state it restores.
    ''' </summary>
    Public Sub New()
        App.Reset()
    End Sub

    ''' <summary>Focuses a box and presses Home, which opens a dialog (not waited for).</summary>
    Private Shared Function Home(ByVal strBox As String) As IAsyncResult
        ' UiLater returns before the lookup or calendar is closed, so the test thread can answer
        ' that dialog and only then pass the returned IAsyncResult to App.Await.
        Return App.UiLater(Sub()
                        Dim txt As TextBox = App.Ctl(Of TextBox)(strBox)
                        txt.Focus()
                        App.Key(txt, Keys.Home)
                    End Sub)
    End Function

    <Fact>
    Public Sub ShiftF1SignsInTheChosenStaffWithOrWithoutPassword()
        ' Choosing staff 2 asks for a password; after "1234", header fields 8 and 9 hold staff 2's
        ' code and name, and the globals hold staff 2 and level 9.
        Dim ar As IAsyncResult = App.ShiftF1()
        App.AnswerLookup("2")
        App.AnswerPassword("1234")
        App.Await(ar)
        Assert.Equal({"2", "鈴木"}, App.Header().Skip(8).ToArray())
        Assert.Equal(2L, App.Ui(Function() glngIni担当者))
        Assert.Equal(9, App.Ui(Function() gintIni担当Level))
        ' Staff 1 signs in straight from the lookup: WaitDialog for the password form returns
        ' Nothing within the short wait, and the level drops to 1.
        ar = App.ShiftF1()
        App.AnswerLookup("1")
        App.Await(ar)
        Assert.Null(App.WaitDialog(GetType(cls共通.mFrmPassWord), 1))
        Assert.Equal({"1", "佐藤"}, App.Header().Skip(8).ToArray())
        Assert.Equal(1, App.Ui(Function() gintIni担当Level))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsMessage32AndOpensTheLookupAgain()
        Dim ar As IAsyncResult = App.ShiftF1()
        ' AnswerLookup returns the codes the lookup listed before it picks one, here all three
        ' staff codes.
        Assert.Equal({"1", "2", "3"}, App.AnswerLookup("2"))
        App.AnswerPassword("1")
        ' A wrong password returns this message text and reopens the lookup; cancelling that
        ' lookup with Nothing leaves staff 1 signed in, in both the header and glngIni担当者.
        Assert.Equal("パスワード違い32", App.AnswerMessageBox())
        App.AnswerLookup(Nothing)
        App.Await(ar)
        Assert.Equal("佐藤", App.Header()(9))
        Assert.Equal(1L, App.Ui(Function() glngIni担当者))
        ar = App.ShiftF1()
        App.AnswerLookup("1")
        App.Await(ar)
    End Sub

    <Fact>
    Public Sub HomeLookupFillsTheStoreCodeAndName()
        ' Picking code 2 in the store lookup writes the code into the "to" box and its name into
        ' the matching label.
        Dim ar As IAsyncResult = Home("txt店舗T")
        Assert.Equal({"1", "2", "3"}, App.AnswerLookup("2"))
        App.Await(ar)
        Assert.Equal("2", App.Text("txt店舗T"))
        Assert.Equal("駅前店", App.Text("lbl店舗T"))
        ar = Home("txt担当者F")
        Assert.Equal({"1", "2", "3"}, App.AnswerLookup("3"))
        App.Await(ar)
        Assert.Equal("田中", App.Text("lbl担当者F"))
    End Sub

    <Fact>
    Public Sub ItemNumberLookupIsNarrowedToTheMakerRange()
        ' With the maker range fixed at 2000 to 2000, the item lookup lists only two item numbers,
        ' in the order "T'02" then "T-01".
        App.Range("メーカ", "2000", "2000")
        Dim ar As IAsyncResult = Home("txt品番F")
        Assert.Equal({"T'02", "T-01"}, App.AnswerLookup("T-01"))
        App.Await(ar)
        Assert.Equal("T-01", App.Text("txt品番F"))
        Assert.Equal("Tシャツ", App.Text("lbl品番F"))
    End Sub

    <Fact>
    Public Sub CancelledLookupChangesNothing()
        Dim ar As IAsyncResult = Home("txtカラーF")
        ' Cancelling the colour lookup after it listed two codes leaves the box at its initial "0"
        ' and the label empty.
        Assert.Equal({"1", "2"}, App.AnswerLookup(Nothing))
        App.Await(ar)
        Assert.Equal("0", App.Text("txtカラーF"))
        Assert.Equal("", App.Text("lblカラーF"))
    End Sub

    <Fact>
    Public Sub CaptionClickOpensTheLookupOfASingleBoxItem()
        ' Focus is on the department box when the class caption is clicked, so the lookup is bound
        ' to the class item, not the focused box, which stays "0".
        App.Ui(Sub() App.Ctl(Of TextBox)("txt部門F").Focus())
        Dim ar As IAsyncResult = App.UiLater(Sub()
                        Dim lbl As Label = App.Ctl(Of Label)("lblクラス")
                        App.Raise(lbl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                    End Sub)
        Assert.Equal({"1", "2"}, App.AnswerLookup("2"))
        App.Await(ar)
        Assert.Equal("2", App.Text("txtクラスF"))
        Assert.Equal("季節品", App.Text("lblクラスF"))
        Assert.Equal("0", App.Text("txt部門F"))
    End Sub

    <Fact>
    Public Sub CalendarOpensAtTheBoxsDateAndWritesThePickedDay()
        App.Enter("txt登録日付F", "2026/03/10")
        Dim ar As IAsyncResult = Home("txt登録日付F")
        ' The calendar form is awaited with no timeout; its MonthCalendar must open on the entered
        ' day with weeks starting on Sunday.
        Dim frm As FrmMCalendar.mFrmMCalendar = CType(App.WaitDialog(GetType(FrmMCalendar.mFrmMCalendar)), FrmMCalendar.mFrmMCalendar)
        Assert.NotNull(frm)
        Assert.Equal(#3/10/2026#, App.Ui(Function() frm.mclMCalender1.SelectionStart))
        Assert.Equal(Day.Sunday, App.Ui(Function() frm.mclMCalender1.FirstDayOfWeek))
        ' Raising OnDateSelected acts as the user's pick, and the box then shows the day in
        ' yyyy/MM/dd form.
        App.Ui(Sub() App.Raise(frm.mclMCalender1, "OnDateSelected", New DateRangeEventArgs(#4/1/2026#, #4/1/2026#)))
        App.Await(ar)
        Assert.Equal("2026/04/01", App.Text("txt登録日付F"))
    End Sub

End Class

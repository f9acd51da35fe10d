Imports System.IO

''' <summary>F1: the form closes, writes staff code and level to the settings file and closes the database.</summary>
<Trait("Run", "Exit")>
Public Class ExitTests

    ''' <summary>
    ''' This test is outside the "Main" collection, so it writes its own files, starts its own form
    ''' and waits for it to end.
    ''' </summary>
    <Fact>
    Public Sub F1ClosesAndWritesStaffAndLevelToTheSettings()
        App.WriteSettings()
        App.WriteDatabase()
        App.WriteLayout()
        App.Start()
        ' Staff 3 is chosen with no password answer; the settings file must then record code 3 and
        ' level 2.
        Dim ar As IAsyncResult = App.ShiftF1()
        App.AnswerLookup("3")
        App.Await(ar)
        App.Ui(Sub() App.Key(App.Form, Keys.F1))
        ' WaitEnded must report the form gone before the settings file is read and the connection
        ' is checked as closed.
        Assert.True(App.WaitEnded())
        Dim strSettings As String = File.ReadAllText(App.SettingsFile)
        Assert.Contains("<Xml担当者>3</Xml担当者>", strSettings)
        Assert.Contains("<Xml担当Level>2</Xml担当Level>", strSettings)
        Assert.Equal(ConnectionState.Closed, gcnnMate.State)
    End Sub

End Class

''' <summary>A layout file that cannot be read: message 90/90, and the form closes.</summary>
<Trait("Run", "BrokenLayout")>
Public Class BrokenLayoutTests

    <Fact>
    Public Sub BrokenLayoutShowsMessage90AndCloses()
        App.WriteSettings()
        App.WriteDatabase()
        ' The broken layout differs from the default only in the store line's last field, "x"
        ' where the default has "0001".
        App.WriteLayout(App.Layout("<Xml店舗>Dummy,対象店舗*:        ,0001", "<Xml店舗>Dummy,対象店舗*:        ,x"))
        App.Start(False)
        ' The message box is answered first; only then can the form end.
        Assert.Equal("定義ファイル異常90", App.AnswerMessageBox())
        Assert.True(App.WaitEnded())
    End Sub

End Class

''' <summary>The store lock (SNAME 999/40 VALUE1 = 1): store boxes hidden with the range 0, at start and on F3.</summary>
<Trait("Run", "StoreLock")>
Public Class StoreLockTests

    <Fact>
    Public Sub StoreLockHidesTheStoreBoxesWithRange0()
        App.WriteSettings()
        ' The SNAME row turns the store lock on, and a TENPO 0 item is added so extraction under
        ' the lock has exactly one row to find.
        App.WriteDatabase("INSERT INTO SNAME VALUES (1, 999, 40, '店舗ロック', 1);" &
                          "INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON) VALUES (1, 0, 4905001, '共通商品', 10);")
        App.WriteLayout()
        App.Start()
        ' Two passes check the lock right after start and again after F3.
        For intPass As Integer = 1 To 2
            Assert.Equal({"0", "0", "False", "False"}, App.Ui(Function() New String() {
                App.Ctl(Of TextBox)("txt店舗F").Text, App.Ctl(Of TextBox)("txt店舗T").Text,
                CStr(App.Ctl(Of TextBox)("txt店舗F").Visible), CStr(App.Ctl(Of Label)("lbl店舗").Visible)}))
            App.FKey(11)
            ' Rows are shown as "TENPO:CD", so only the TENPO 0 item may be listed.
            Assert.Equal({"0:4905001"}, App.Ui(Function() gdtbSYOHN.Rows.Cast(Of DataRow).Select(Function(r) r("TENPO").ToString & ":" & r("CD").ToString).ToArray()))
            App.FKey(3)
        Next
        ' App.Stop is called here because no fixture closes this form.
        App.Stop()
    End Sub

End Class

''' <summary>A single-store setting (処理店舗 2) and system type 1 with a layout in the system folder.</summary>
Public Class VariantApp
    Inherits AppFixture

    Public Sub New()
        ' The system folder is created before the settings point XmlSYSTEM_DIR at it.
        Dim strSystemDir As String = Path.Combine(App.Folder, "system")
        Directory.CreateDirectory(strSystemDir)
        App.WriteSettings(Sub(s)
                              s.Xml処理店舗 = "2"
                              s.XmlSYS_TYPE = "1"
                              s.XmlSYSTEM_DIR = strSystemDir
                          End Sub)
        App.WriteDatabase()
        App.WriteLayout()
        ' The system-folder layout differs from the default only in its title, so the header shows
        ' which file was read. It is written in Shift-JIS as H0561MT.xml.
        File.WriteAllText(Path.Combine(strSystemDir, "H0561MT.xml"), App.Layout("商　品　抽　出", "システム定義"), App.ShiftJis)
        App.Start()
    End Sub
End Class

<Trait("Run", "Variant")>
Public Class VariantTests
    Implements IClassFixture(Of VariantApp)

    ''' <summary>
    ''' Taking VariantApp makes xUnit build that fixture once for this class; the tests reach the
    ''' form through App.
    ''' </summary>
    Public Sub New(ByVal app As VariantApp)
    End Sub

    <Fact>
    Public Sub SingleStoreSettingFixesTheStore()
        ' The second pass, after F3, shows that store 2 stays fixed, with "from" disabled and "to"
        ' hidden.
        For intPass As Integer = 1 To 2
            Assert.Equal({"2", "2", "駅前店", "False", "False"}, App.Ui(Function() New String() {
                App.Ctl(Of TextBox)("txt店舗F").Text, App.Ctl(Of TextBox)("txt店舗T").Text, App.Ctl(Of Label)("lbl店舗F").Text,
                CStr(App.Ctl(Of TextBox)("txt店舗F").Enabled), CStr(App.Ctl(Of TextBox)("txt店舗T").Visible)}))
            App.FKey(3)
        Next
    End Sub

    <Fact>
    Public Sub SystemTypeOneReadsTheLayoutFromTheSystemFolder()
        ' The title comes from the system-folder layout, not the default one.
        Assert.Equal("システム定義", App.Header()(0))
    End Sub

End Class

Imports System.IO

''' <summary>The first start: no layout file yet, and a staff code the database does not know.</summary>
Public Class FirstStartApp
    Inherits AppFixture

    Public ReadOnly HeaderAtLookup() As String
    Public ReadOnly LayoutWritten As Boolean

    ''' <summary>
    ''' Shown does not end until the lookup and password dialogs are answered, so Start must not
    ''' wait for it; WaitShown is called only after both are answered.
    ''' </summary>
    Public Sub New()
        File.Delete(App.LayoutFile)
        ' Staff code 77 has no TANTO row, which sends the program to the staff lookup at start.
        App.WriteSettings(Sub(s) s.Xml担当者 = "77")
        App.WriteDatabase()
        App.Start(False)
        Assert.NotNull(App.WaitDialog(GetType(frmMASTER_GET.mfrmMASTER_GET)))
        LayoutWritten = File.Exists(App.LayoutFile)
        HeaderAtLookup = App.Header()
        App.AnswerLookup("2")
        ' 1234 is the fourth value of staff 2's TANTO row in the test data.
        App.AnswerPassword("1234")
        App.WaitShown()
    End Sub
End Class

<Trait("Run", "FirstStart")>
Public Class FirstStartTests
    Implements IClassFixture(Of FirstStartApp)

    Private ReadOnly mapp As FirstStartApp

    Public Sub New(ByVal app As FirstStartApp)
        mapp = app
    End Sub

    <Fact>
    Public Sub UnknownStaffOpensTheLookupAndTheChosenStaffSignsInWithPassword()
        ' Slots 8 and 9 of the header hold staff code and staff name.
        Assert.Equal({"77", "担当者未登録"}, mapp.HeaderAtLookup.Skip(8).ToArray())
        Assert.Equal({"2", "鈴木"}, App.Header().Skip(8).ToArray())
        Assert.Equal(2L, App.Ui(Function() glngIni担当者))
    End Sub

    <Fact>
    Public Sub MissingLayoutFileIsWrittenWithTheDefaultsAndRead()
        ' Captured while the lookup was open, before the form was shown.
        Assert.True(mapp.LayoutWritten)
        Dim strLayout As String = File.ReadAllText(App.LayoutFile, App.ShiftJis)
        Assert.Contains("<Xml店舗>Dummy,対象店舗*:", strLayout)
        Assert.True(App.Ui(Function() App.Ctl(Of TextBox)("txt店舗F").Visible))
        Assert.False(App.Ui(Function() App.Ctl(Of TextBox)("txt品番F").Visible))
        Assert.Equal("店舗", App.Ui(Function() gudt項目Data(1).mstrNoteContents.Trim))
    End Sub

End Class

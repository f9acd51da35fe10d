''' <summary>Jobs 3 and 4: names, initial values, range check, copy, combos, rejected values.</summary>
<Collection("Main"), Trait("Run", "Main")>
Public Class RangeEntryTests

    ''' <summary>
    ''' App.Reset() runs first because these tests share the main form with the rest of the "Main"
    ''' collection.
    ''' </summary>
    Public Sub New()
        App.Reset()
    End Sub

    ''' <summary>
    ''' Finds a box's name label by swapping the three-letter prefix: "txt部門F" gives "lbl部門F".
    ''' </summary>
    Private Shared Function Label(ByVal strBox As String) As String
        Return App.Text("lbl" & strBox.Substring(3))
    End Function

    <Fact>
    Public Sub LeavingCodeBoxesShowsTheirNames()
        ' Filling and leaving both department boxes looks up each code on its own, so "from" and
        ' "to" labels show different names.
        App.Range("部門", "20", "30")
        Assert.Equal("衣料", App.Text("lbl部門F"))
        Assert.Equal("雑貨", App.Text("lbl部門T"))
    End Sub

    <Fact>
    Public Sub PickingAComboEntryFillsCodeNameAndTo()
        ' PickFrom runs inside App.Ui because it touches the combo; picking entry 1 fills code and
        ' name on both the "from" and "to" sides.
        App.Ui(Function() PickFrom("cbo仕入F", 1))

        Assert.Equal("200", App.Text("txt仕入F"))
        Assert.Equal("西物産", App.Text("lbl仕入F"))
        Assert.Equal("200", App.Text("txt仕入T"))
        Assert.Equal("西物産", App.Text("lbl仕入T"))
        App.Range("メーカ", "2000", "2000")
        ' The item combo depends on the maker range, so after narrowing it lists two names, and
        ' entry 1 is the item with code T-01.
        Assert.Equal(New String() {"パーカー", "Tシャツ"}, App.Ui(Function() PickFrom("cbo品番F", 1)))
        Assert.Equal("T-01", App.Text("txt品番F"))
        Assert.Equal("Tシャツ", App.Text("lbl品番F"))
    End Sub

    ''' <summary>Opens a combo's list, picks entry intIndex and returns the names it listed.</summary>
    Private Shared Function PickFrom(ByVal strCombo As String, ByVal intIndex As Integer) As String()
        Dim cbo As ComboBox = App.Ctl(Of ComboBox)(strCombo)
        ' Raising OnDropDown first lets the combo fill its list before the items are read.
        App.Raise(cbo, "OnDropDown", EventArgs.Empty)
        ' Each item is a DataRowView, and its "NM" column holds the name shown.
        Dim astrNames() As String = cbo.Items.Cast(Of DataRowView).Select(Function(r) r("NM").ToString).ToArray()
        cbo.SelectedIndex = intIndex
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted in WinForms, so
        ' the event is raised by hand.
        App.Raise(cbo, "OnSelectionChangeCommitted", EventArgs.Empty)
        Return astrNames
    End Function

    <Fact>
    Public Sub NameShownForAKnownCodeOnly()
        ' Each row holds a box, the code entered and the expected label: a known code shows its
        ' name, and an unknown one leaves the label empty.
        Dim astrCases(,) As String = {
            {"txt仕入F", "200", "西物産"}, {"txt仕入F", "999", ""},
            {"txt商品F", "4901001", "チョコレート"}, {"txt商品F", "1", ""},
            {"txtカラーF", "1", "赤"}, {"txtカラーF", "9", ""},
            {"txt免税区分F", "1", "一般物品"}, {"txt免税区分F", "5", ""}}
        ' GetUpperBound(0) is the last row index, 7 for these eight rows.
        For i As Integer = 0 To astrCases.GetUpperBound(0)
            App.Enter(astrCases(i, 0), astrCases(i, 1))
            Assert.Equal(astrCases(i, 2), Label(astrCases(i, 0)))
        Next
        App.Range("メーカ", "2000", "2000")
        App.Enter("txt品番F", "T-01")
        Assert.Equal("Tシャツ", App.Text("lbl品番F"))
        App.Enter("txt品番F", "ZZ")
        Assert.Equal("", App.Text("lbl品番F"))
    End Sub

    <Fact>
    Public Sub EmptyBoxGetsTheLayoutsInitialValue()
        ' Blank ranges take the layout's initial values: supplier "0" to "999999", and item number
        ' "to" is fifteen "z".
        App.Range("仕入", "", "")
        App.Range("品番", "", "")
        Assert.Equal("0", App.Text("txt仕入F"))
        Assert.Equal("999999", App.Text("txt仕入T"))
        Assert.Equal("zzzzzzzzzzzzzzz", App.Text("txt品番T"))
    End Sub

    <Fact>
    Public Sub FromAboveToShowsMessage16AndReturnsToTo()
        ' A "from" of 30 above a "to" of 10 sets message 16 on the key bar and moves focus back to
        ' "to"; a valid "to" clears the message.
        App.Range("部門", "30", "10")
        Assert.Equal("範囲エラー16", App.Ui(Function() App.Form.CntFP.mcntFPstrMsg))
        Assert.Equal("txt部門T", App.Ui(Function() App.Form.ActiveControl.Name))
        App.Enter("txt部門T", "30")
        Assert.Equal("", App.Ui(Function() App.Form.CntFP.mcntFPstrMsg))
    End Sub

    <Fact>
    Public Sub EnterOnFromCopiesFromToTo()
        ' Pressing Enter on the "from" box copies both the value and its name to the "to" side.
        App.Ui(Sub()
                   Dim txt As TextBox = App.Ctl(Of TextBox)("txt部門F")
                   txt.Focus()
                   txt.Text = "20"
                   App.Key(txt, Keys.Enter)
               End Sub)
        Assert.Equal("20", App.Text("txt部門T"))
        Assert.Equal("衣料", App.Text("lbl部門T"))
    End Sub

    <Fact>
    Public Sub RejectedValueSkipsTheChecks()
        ' "abc" sets NnsErrValue and no name is looked up. While it stands, emptying the "to" box
        ' leaves it empty rather than giving it an initial value.
        App.Enter("txt部門F", "abc")
        Assert.True(App.Ui(Function() App.Ctl(Of NnsTextBox.NnsTextBox)("txt部門F").NnsErrValue))
        Assert.Equal("", App.Text("lbl部門F"))
        App.Enter("txt部門T", "")
        Assert.Equal("", App.Text("txt部門T"))
        ' A valid value clears the flag and the name appears again.
        App.Enter("txt部門F", "10")
        Assert.False(App.Ui(Function() App.Ctl(Of NnsTextBox.NnsTextBox)("txt部門F").NnsErrValue))
        Assert.Equal("食品", App.Text("lbl部門F"))
    End Sub

End Class

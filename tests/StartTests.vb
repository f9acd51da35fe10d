''' <summary>
''' Checks the shared form right after start: header title and program id, staff 1 signed in, keys
''' 1, 3 and 11 on with 12 off, and the store combo's three names.
''' </summary>
<Collection("Main"), Trait("Run", "Main")>
Public Class StartTests

    <Fact>
    Public Sub StartShowsHeaderKeysAndFilledCombos()
        Dim astrHeader() As String = App.Header()
        Assert.Equal("商　品　抽　出", astrHeader(0))
        Assert.Equal("H0561MT", astrHeader(1))
        Assert.Equal("1", astrHeader(8))
        Assert.Equal("佐藤", astrHeader(9))
        Dim ablnKeys() As Boolean = App.Ui(Function() App.Form.CntFP.mcntFPintF_FUNC.ToArray())
        Assert.True(ablnKeys(1) AndAlso ablnKeys(3) AndAlso ablnKeys(11))
        Assert.False(ablnKeys(12))
        Dim astrStores() As String = App.Ui(Function() App.Ctl(Of ComboBox)("cbo店舗F").Items.Cast(Of DataRowView).Select(Function(r) r("NM").ToString).ToArray())
        Assert.Equal(New String() {"本店", "駅前店", "郊外店"}, astrStores)
    End Sub

End Class

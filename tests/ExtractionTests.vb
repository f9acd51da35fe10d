Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>Jobs 7, 8 and 9: F11 抽出, F6 前回取消, F12 実行, and the rules of the query.</summary>
<Collection("Main"), Trait("Run", "Main")>
Public Class ExtractionTests

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test here begins after App.Reset, which
    ''' brings the main form forward and presses F3.
    ''' </summary>
    Public Sub New()
        App.Reset()
    End Sub

    ''' <summary>The extracted list as "store:product", in its order.</summary>
    Private Shared Function Extracted() As String()
        ' Reads the global extraction table on the UI thread and keeps its row order, so appended
        ' rows show up last, e.g. "1:4901001" for store 1 and product 4901001.
        Return App.Ui(Function() gdtbSYOHN.Rows.Cast(Of DataRow).Select(Function(r) r("TENPO").ToString & ":" & r("CD").ToString).ToArray())
    End Function

    ''' <summary>
    ''' Reads a slot's enabled flag on the key bar; the bar raises cntFkey_Down only for slots whose
    ''' flag is True.
    ''' </summary>
    Private Shared Function KeyOn(ByVal intKey As Integer) As Boolean
        Return App.Ui(Function() App.Form.CntFP.mcntFPintF_FUNC(intKey))
    End Function

    <Fact>
    Public Sub F11AddsEachMatchingStoreAndProductOnce()
        ' Department 10 matches three SYOHN rows in the test data, but the one of company 2
        ' (4904001) is expected to stay out, leaving 4901001 at stores 1 and 2.
        App.Range("部門", "10", "10")
        App.FKey(11)
        Assert.Equal(New String() {"1:4901001", "2:4901001"}, Extracted())
        Assert.Equal("2", App.Text("lbl抽出商品"))
        Assert.True(KeyOn(6) AndAlso KeyOn(12))
        ' Widening the range to 10..20 also matches the two rows already held; they are expected
        ' to stay once, with only 4902001 and 4902002 appended, so the count reads 4, not 6.
        App.Enter("txt部門T", "20")
        App.FKey(11)
        Assert.Equal(New String() {"1:4901001", "2:4901001", "1:4902001", "2:4902002"}, Extracted())
        Assert.Equal("4", App.Text("lbl抽出商品"))
    End Sub

    <Fact>
    Public Sub F6TakesTheLastPullBack()
        App.Range("部門", "10", "10")
        App.FKey(11)
        App.Enter("txt部門T", "20")
        App.FKey(11)
        ' F6 is expected to drop only the two rows the second F11 added; F12 stays on because the
        ' list is not empty.
        App.FKey(6)
        Assert.Equal(New String() {"1:4901001", "2:4901001"}, Extracted())
        Assert.Equal("2", App.Text("lbl抽出商品"))
        Assert.True(KeyOn(12))
    End Sub


    <Fact>
    Public Sub F12ListsTheHandedProductsEachTime()
        App.Range("部門", "20", "20")
        App.FKey(11)
        ' Each row joins store code and name, product code and name, then the department, supplier
        ' and maker names from the test masters (20 衣料, 200 西物産, 2000 川本繊維).
        Assert.Equal({"1 本店 4902001 Tシャツ 赤 衣料 西物産 川本繊維", "2 駅前店 4902002 パーカー 青 衣料 西物産 川本繊維"}, ShowList())
        ' After F3 the next pull is expected to list only the new product, so the list screen
        ' shows the current rows each time it opens.
        App.FKey(3)
        App.Range("商品", "4903001", "4903001")
        App.FKey(11)
        Assert.Equal({"3 郊外店 4903001 マグカップ 雑貨 東商事 森田工業"}, ShowList())
    End Sub

    ''' <summary>F12, then the rows the list screen shows; Escape closes it.</summary>
    Private Shared Function ShowList() As String()
        ' F12 opens a modal screen, so it is started with BeginInvoke; Invoke would block this
        ' thread until the screen closed. Escape then closes it and Await collects the F12 call.
        Dim ar As IAsyncResult = App.UiLater(Sub() App.FKey(12))
        Dim frm As Form = App.WaitDialog(GetType(Frm商品抽出一覧.mFrm商品抽出一覧))
        Assert.NotNull(frm)
        Dim astrRows() As String = App.Ui(Function() frm.Controls.OfType(Of ListView).Single().Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray())
        App.Ui(Sub() App.Key(frm, Keys.Escape))
        App.Await(ar)
        Return astrRows
    End Function

    <Fact>
    Public Sub RangesBecomeConditionsOnlyWhereNarrowed()
        ' With nothing entered, the query is expected to carry no department or class condition at
        ' all.
        Dim strSQL As String = App.Ui(Function() App.Form.Fnc商品_MakeSQL())
        Assert.DoesNotContain("A.BUMON", strSQL)
        Assert.DoesNotContain("A.CLASS", strSQL)
        App.Range("部門", "10", "20")
        App.Range("仕入", "200", "200")
        ' Only the class From box is filled; the expected condition is still A.CLASS = 2.
        App.Enter("txtクラスF", "2")
        strSQL = App.Ui(Function() App.Form.Fnc商品_MakeSQL())
        Assert.Contains("A.BUMON BETWEEN 10 AND 20", strSQL)
        Assert.Contains("A.SIIRE = 200", strSQL)
        Assert.Contains("A.CLASS = 2", strSQL)
    End Sub

    <Fact>
    Public Sub ItemNumberAndColourNamesMatchTextWithQuotes()
        ' The test data stores T'02 with a doubled quote; matching it shows the quote in a typed
        ' code must not break the query.
        App.Range("品番", "T'02", "T'02")
        App.FKey(11)
        Assert.Equal(New String() {"2:4902002"}, Extracted())
        App.FKey(3)
        App.Range("カラー名称", "It's", "It's")
        App.Range("サイズ名称", "S", "S")
        App.FKey(11)
        Assert.Equal(New String() {"2:4902002"}, Extracted())
    End Sub

    <Fact>
    Public Sub MakerNameSelectsByName()
        ' Part of a maker name, 川本, is expected to select maker 2000 and so both of its products.
        App.Enter("txtメーカー名称", "川本")
        App.FKey(11)
        Assert.Equal(New String() {"1:4902001", "2:4902002"}, Extracted())
    End Sub

    <Fact>
    Public Sub DeletedProductIsNeverExtracted()
        ' Department 30 also holds 4903009, whose DELDATE is not 0; only 4903001 is expected.
        App.Range("部門", "30", "30")
        App.FKey(11)
        Assert.Equal(New String() {"3:4903001"}, Extracted())
    End Sub

    <Fact>
    Public Sub FailingQueryLeavesTheListAndWritesTheLog()
        App.Range("部門", "10", "10")
        App.FKey(11)
        Dim strLog As String = Path.Combine(App.Folder, "ERR.log")
        File.Delete(strLog)
        ' Renaming the table makes the next F11 query fail; Finally restores the name even if F11
        ' throws, so later tests in the collection still find SYOHN.
        RenameProducts("SYOHN", "SYOHN_OFF")
        Try
            App.Enter("txt部門T", "30")
            App.FKey(11)
        Finally
            RenameProducts("SYOHN_OFF", "SYOHN")
        End Try
        Assert.Equal(New String() {"1:4901001", "2:4901001"}, Extracted())
        Assert.Contains("H0561MT", File.ReadAllText(strLog))
    End Sub

    Private Shared Sub RenameProducts(ByVal strFrom As String, ByVal strTo As String)
        Using cnn As New SqliteConnection("Data Source=" & Path.Combine(App.Folder, "test.db"))
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand()
                ' Uses its own SQLite connection on the same test.db file the program reads.
                cmd.CommandText = "ALTER TABLE " & strFrom & " RENAME TO " & strTo
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class

Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports System.Xml.Serialization
Imports Mono.Data.Sqlite

''' <summary>
''' The program as a user starts it, in the runner's folder (Application.StartupPath): settings
''' file, database and layout file written first, then the main form run on a UI thread of its own.
''' Tests act on the form through Ui and answer its dialogs from the test thread.
''' </summary>
Public NotInheritable Class App
    Public Shared ReadOnly Folder As String = Application.StartupPath
    Public Shared ReadOnly LayoutFile As String = Path.Combine(Folder, "H0561MT.xml")
    Public Shared ReadOnly SettingsFile As String = Path.Combine(Folder, "初期設定.xml")
    Public Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")
    Public Shared Form As mFrmH0561MT
    Private Shared ReadOnly mevtShown As New ManualResetEventSlim(False)
    Private Shared mthrUi As Thread

    Public Const TestData As String =
        "INSERT INTO TENPO VALUES (1, 1, '本店'), (1, 2, '駅前店'), (1, 3, '郊外店'), (2, 1, '他社店');" &
        "INSERT INTO BUMON VALUES (1, 10, '食品'), (1, 20, '衣料'), (1, 30, '雑貨');" &
        "INSERT INTO SIIRE VALUES (1, 100, '東商事'), (1, 200, '西物産');" &
        "INSERT INTO MAKER VALUES (1, 1000, '山田製菓'), (1, 2000, '川本繊維'), (1, 3000, '森田工業');" &
        "INSERT INTO CLASS VALUES (1, 1, '定番'), (1, 2, '季節品');" &
        "INSERT INTO TANTO VALUES (1, 1, '佐藤', 0, 1), (1, 2, '鈴木', 1234, 9), (1, 3, '田中', 0, 2);" &
        "INSERT INTO SNAME VALUES (1, 8, 0, 'カラー', 0), (1, 8, 1, '赤', 0), (1, 8, 2, '青', 0)," &
        " (1, 6, 0, 'サイズ', 0), (1, 6, 1, 'S', 0), (1, 6, 2, 'M', 0), (1, 3, 0, '季節', 0), (1, 3, 1, '春夏', 0);" &
        "INSERT INTO HINBAN VALUES (1, 1000, 'A-100', 'チョコ箱'), (1, 2000, 'T-01', 'Tシャツ'), (1, 2000, 'T''02', 'パーカー');" &
        "INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, SIIRE, MAKER, CLASS, TANTO, SETDATE, UDATE, HINBAN, COLONO, SIZENO, KISETU, COLOR, SSIZE, MENKUBN, DELDATE) VALUES" &
        " (1, 1, 4901001, 'チョコレート', 10, 100, 1000, 1, 1, 20260105, 20261201, 'A-100', 0, 0, 0, NULL, NULL, 2, 0)," &
        " (1, 2, 4901001, 'チョコレート', 10, 100, 1000, 1, 2, 20260105, 20261203, 'A-100', 0, 0, 0, NULL, NULL, 2, 0)," &
        " (1, 1, 4902001, 'Tシャツ 赤', 20, 200, 2000, 2, 1, 20260401, 20260820, 'T-01', 1, 2, 1, '赤', 'M', 1, 0)," &
        " (1, 2, 4902002, 'パーカー 青', 20, 200, 2000, 2, 2, 20260901, 20261130, 'T''02', 2, 1, 1, 'It''s', 'S', 1, 0)," &
        " (1, 3, 4903001, 'マグカップ', 30, 100, 3000, 1, 2, 20250615, 20261020, NULL, 0, 0, 0, NULL, NULL, 0, 0)," &
        " (1, 1, 4903009, '旧型ボトル', 30, 100, 3000, 1, 1, 20240101, 20250101, NULL, 0, 0, 0, NULL, NULL, 0, 20250301)," &
        " (2, 1, 4904001, '他社商品', 10, 100, 1000, 1, 1, 20260101, 20260101, NULL, 0, 0, 0, NULL, NULL, 0, 0);" &
        "INSERT INTO MSG VALUES (16, 16, '範囲エラー16'), (32, 0, 'パスワード違い32'), (90, 90, '定義ファイル異常90');"

    ''' <summary>The shipped settings with the test database and the given changes.</summary>
    Public Shared Sub WriteSettings(Optional ByVal change As Action(Of clsCommDB.cls初期設定) = Nothing)
        Dim objSerializer As New XmlSerializer(GetType(clsCommDB.cls初期設定))
        Dim objSettings As clsCommDB.cls初期設定
        Using objStream As FileStream = File.OpenRead(Path.Combine(Folder, "settings.xml"))
            objSettings = CType(objSerializer.Deserialize(objStream), clsCommDB.cls初期設定)
        End Using
        objSettings.Xmlオラクル = "test.db"
        If change IsNot Nothing Then change(objSettings)
        Using objStream As FileStream = File.Create(SettingsFile)
            objSerializer.Serialize(objStream, objSettings)
        End Using
    End Sub

    ''' <summary>A new test.db from db/schema.sql, the test data and the given SQL.</summary>
    Public Shared Sub WriteDatabase(Optional ByVal strMoreSQL As String = "")
        Dim strFile As String = Path.Combine(Folder, "test.db")
        File.Delete(strFile)
        Using cnn As New SqliteConnection("Data Source=" & strFile)
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(Folder, "schema.sql")) & TestData & strMoreSQL
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The test layout (tests/layout.xml) with the given text replacements, in Shift_JIS.</summary>
    Public Shared Function Layout(ByVal ParamArray astrReplace() As String) As String
        Dim strText As String = File.ReadAllText(Path.Combine(Folder, "layout.xml"))
        For i As Integer = 0 To astrReplace.Length - 1 Step 2
            strText = strText.Replace(astrReplace(i), astrReplace(i + 1))
        Next
        Return strText
    End Function

    ''' <summary>Writes the program folder's layout file (the test layout unless told otherwise).</summary>
    Public Shared Sub WriteLayout(Optional ByVal strText As String = Nothing)
        File.WriteAllText(LayoutFile, If(strText, Layout()), ShiftJis)
    End Sub

    ''' <summary>Runs the main form on its own UI thread and waits until its Shown handler ends (unless told not to).</summary>
    Public Shared Sub Start(Optional ByVal blnWait As Boolean = True)
        mthrUi = New Thread(
            Sub()
                Form = New mFrmH0561MT
                AddHandler Form.Shown, Sub() mevtShown.Set()
                Application.Run(Form)
            End Sub)
        mthrUi.SetApartmentState(ApartmentState.STA)
        mthrUi.IsBackground = True
        mthrUi.Start()
        Dim dtmEnd As Date = Now.AddSeconds(60)
        Do Until Form IsNot Nothing AndAlso Form.IsHandleCreated
            If Now > dtmEnd Then Throw New TimeoutException("the main form was not created")
            Thread.Sleep(50)
        Loop

        If blnWait Then WaitShown()

    End Sub


    ''' <summary>Closes the main form as F1 does and waits for its UI thread to end.</summary>
    Public Shared Sub [Stop]()
        If Form.IsDisposed Then Exit Sub
        Ui(Sub() Form.Close())
        mthrUi.Join(TimeSpan.FromSeconds(20))
    End Sub

    ''' <summary>True once the UI thread has ended, that is, the main form has closed.</summary>
    Public Shared Function WaitEnded() As Boolean
        Return mthrUi.Join(TimeSpan.FromSeconds(20))
    End Function

    Public Shared Sub WaitShown()

        If Not mevtShown.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the main form was not shown")
    End Sub

    Public Shared Function Ui(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Form.Invoke(f), T)
    End Function

    Public Shared Sub Ui(ByVal a As Action)
        Form.Invoke(a)
    End Sub

    ''' <summary>Starts an action that opens a modal dialog, without waiting for it.</summary>
    Public Shared Function UiLater(ByVal a As Action) As IAsyncResult
        Return Form.BeginInvoke(a)
    End Function

    ''' <summary>Waits until an action started by UiLater has ended.</summary>
    Public Shared Sub Await(ByVal ar As IAsyncResult)
        If Not ar.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(30)) Then Throw New TimeoutException("the action did not end")
        Form.EndInvoke(ar)
    End Sub

    Public Shared Function Ctl(Of T As Control)(ByVal strName As String, Optional ByVal frmOwner As Form = Nothing) As T
        Return CType(If(frmOwner, Form).Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>Text of a control of the main form, read on the UI thread.</summary>
    Public Shared Function Text(ByVal strName As String) As String
        Return Ui(Function() Ctl(Of Control)(strName).Text)
    End Function

    ''' <summary>The open form of the given type, once it shows (Nothing after the timeout).</summary>
    Public Shared Function WaitDialog(ByVal typForm As Type, Optional ByVal intSeconds As Integer = 20) As Form
        Dim dtmEnd As Date = Now.AddSeconds(intSeconds)
        Do While Now < dtmEnd
            Dim frm As Form = Ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) typForm.IsInstanceOfType(f) AndAlso f.Visible))
            If frm IsNot Nothing Then Return frm
            Thread.Sleep(100)
        Loop
        Return Nothing
    End Function

    ''' <summary>Raises a control's event as a user's action does, through its protected On method (e.g. "OnDropDown").</summary>
    Public Shared Sub Raise(ByVal ctlTarget As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ctlTarget.GetType().GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(ctlTarget, New Object() {e})
    End Sub

    ''' <summary>A key as Windows Forms hands it on: first to the form (KeyPreview), then to the control.</summary>
    Public Shared Sub Key(ByVal ctlTarget As Control, ByVal keyData As Keys, Optional ByVal blnUp As Boolean = False)
        Dim strMethod As String = If(blnUp, "OnKeyUp", "OnKeyDown")
        Dim e As New KeyEventArgs(keyData)
        Dim frmOwner As Form = ctlTarget.FindForm()
        If frmOwner IsNot Nothing AndAlso frmOwner.KeyPreview AndAlso frmOwner IsNot ctlTarget Then Raise(frmOwner, strMethod, e)
        If Not e.Handled Then Raise(ctlTarget, strMethod, e)
    End Sub

    ''' <summary>The main form's header: title, program id, version, store, terminal, staff code and name.</summary>
    Public Shared Function Header() As String()
        Return Ui(Function() Form.CntHP.mcntHP_NAME.ToArray())
    End Function

    ''' <summary>Types a code into a box as a user does: focus, text, then Tab on to the next box.</summary>
    Public Shared Sub Enter(ByVal strBox As String, ByVal strText As String)
        Ui(Sub()
               Dim txt As TextBox = Ctl(Of TextBox)(strBox)
               txt.Focus()
               txt.Text = strText
               Form.SelectNextControl(txt, True, True, True, True)
           End Sub)
    End Sub

    ''' <summary>Picks the row of strCode in the open lookup dialog, or Escape when it is not listed; returns the codes listed.</summary>
    Public Shared Function AnswerLookup(ByVal strCode As String) As String()
        Dim frm As Form = WaitDialog(GetType(frmMASTER_GET.mfrmMASTER_GET))
        Assert.NotNull(frm)
        Return Ui(Function()
                      Dim lvw As ListView = frm.Controls.OfType(Of ListView).Single()
                      Dim astrCodes() As String = lvw.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                      Dim itm As ListViewItem = lvw.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = strCode)
                      If itm Is Nothing Then
                          Key(lvw, Keys.Escape)
                      Else
                          itm.Selected = True
                          lvw.Focus()
                          Key(lvw, Keys.Enter)
                      End If
                      Return astrCodes
                  End Function)
    End Function

    ''' <summary>Types the password into the open password dialog and presses Enter.</summary>
    Public Shared Sub AnswerPassword(ByVal strPassword As String)
        Dim frm As Form = WaitDialog(GetType(cls共通.mFrmPassWord))
        Assert.NotNull(frm)
        Ui(Sub()
               Dim txt As TextBox = frm.Controls.OfType(Of TextBox).Single()
               txt.Text = strPassword
               Key(txt, Keys.Enter)
           End Sub)
    End Sub

    ''' <summary>The text of the open message box, which is then closed.</summary>
    Public Shared Function AnswerMessageBox() As String
        Dim frm As Form = WaitDialog(GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm"))
        Assert.NotNull(frm)
        Dim strText As String = CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
        Ui(Sub() frm.Close())
        Return strText
    End Function

    ''' <summary>Shift+F1 as the user presses it (starts the staff lookup, without waiting).</summary>
    Public Shared Function ShiftF1() As IAsyncResult
        Return UiLater(Sub()
                    Key(Form, Keys.ShiftKey)
                    Key(Form, Keys.F1)
                    Key(Form, Keys.ShiftKey, True)
                End Sub)
    End Function


    ''' <summary>Brings the main form to the front, as a click on it does, and resets it with F3.</summary>
    Public Shared Sub Reset()
        Ui(Sub() Form.Activate())
        FKey(3)
    End Sub

    ''' <summary>Types an item's From and To codes, as Enter does for each box.</summary>
    Public Shared Sub Range(ByVal strItem As String, ByVal strFrom As String, ByVal strTo As String)
        Enter("txt" & strItem & "F", strFrom)
        Enter("txt" & strItem & "T", strTo)
    End Sub

    ''' <summary>Presses a function key on the main form's key bar.</summary>


    Public Shared Sub FKey(ByVal intKey As Integer)
        Ui(Sub() Form.CntFP.cntFkey_Down_Chk(intKey))
    End Sub
End Class

' Keeps a keyed list of extracted products and loads this screen's item layout from an XML
' definition file. The list lives in gdtbSYOHN, keyed on store and code: Sub商品_DataTable_Set
' merges query results into it and marks each row it adds with NEW = 1, and Sub前回抽出取消 removes
' every row still carrying that mark. Both refresh the function keys and the count label the same
' way. For the layout, subXml_画面定義_Read picks the file path and deserializes it, or writes
' built-in defaults first through subXML_NoFile. subXml_to_項目Data then splits each comma string
' and passes it to the converter for its kind.
Imports cntFkeyPanel86.vbLabelControl
Imports cntHaedPanel86.prjLabelControl
Imports System.Xml.Serialization
Imports H0561MT.ModH0561MT_Main
Imports Oracle.DataAccess.Client

Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Data.SqlClient
Imports System.Text
Imports System.Security.Permissions
Imports cls共通処理


Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    '商品抽出一覧格納用
    Private Sub Sub商品_DataTable_New()

        '商品抽出一覧データを空にする
        gdtbSYOHN.Clear()

        ' A VB array bound of 1 gives two elements, so the key is the pair (TENPO, CD). Rows.Find
        ' in Sub商品_DataTable_Set relies on this key. Clear removes rows only, and adding a column
        ' name that already exists throws, so this runs on a table that lacks these columns.
        Dim PrimaryKey(1) As DataColumn
        PrimaryKey(0) = gdtbSYOHN.Columns.Add("TENPO", Type.GetType("System.Int32"))
        gdtbSYOHN.Columns("TENPO").DefaultValue = 0
        PrimaryKey(1) = gdtbSYOHN.Columns.Add("CD", Type.GetType("System.Int64"))
        gdtbSYOHN.Columns("CD").DefaultValue = 0
        gdtbSYOHN.PrimaryKey = PrimaryKey

        ' NEW is outside the key. Its default of 0 marks a row as kept, so only rows explicitly
        ' set to 1 are dropped by Sub前回抽出取消.
        gdtbSYOHN.Columns.Add("NEW", Type.GetType("System.Int32"))
        gdtbSYOHN.Columns("NEW").DefaultValue = 0

    End Sub


    ''' <summary>
    ''' Each (TENPO, CD) pair from dtbDT not yet in the list becomes a new row with NEW = 1. Pairs
    ''' already present are skipped and keep their existing NEW value, so duplicates inside dtbDT
    ''' add only one row.
    ''' </summary>
    Private Sub Sub商品_DataTable_Set(dtbDT As DataTable)

        Dim drwSYOHN As DataRow
        Dim i As Integer
        Dim keys(1) As Object

        For i = 0 To dtbDT.Rows.Count - 1

            Dim drw As DataRow = dtbDT.Rows(i)

            ' The keys are converted to Int32 and Int64 to match the key column types. DBNull,
            ' non-numeric text or a store number beyond Int32 makes CInt or CLng throw.
            keys(0) = CInt(drw.Item("TENPO"))
            keys(1) = CLng(drw.Item("CD"))

            drwSYOHN = gdtbSYOHN.Rows.Find(keys)

            '一覧に存在しない時は
            If drwSYOHN Is Nothing Then
                '新規行作成
                drwSYOHN = gdtbSYOHN.NewRow()
                '各項目をセット
                drwSYOHN.Item("TENPO") = CLng(drw.Item("TENPO"))
                ' The Long values are converted to each column's own type on assignment; TENPO is
                ' stored as Int32.
                drwSYOHN.Item("CD") = CLng(drw.Item("CD"))
                drwSYOHN.Item("NEW") = 1
                '更新後行追加
                gdtbSYOHN.Rows.Add(drwSYOHN)
            End If

        Next

        'ファンクションキーの設定
        gFkey(F実行) = False
        ' The execute key is switched off and then turned back on only when the list has rows.
        ' Format with "#0" shows 0 for an empty list, and for example 3 for three rows.
        subFkey_Function()

        If gdtbSYOHN.Rows.Count > 0 Then
            'Ｆ１２：条件クリア
            gFkey(F実行) = True
            'ファンクションキーの設定
            subFkey_Function()
        End If

        '件数表示
        lbl抽出商品.Text = Format(gdtbSYOHN.Rows.Count, "#0")


    End Sub

    ''' <summary>
    ''' Undoes additions by deleting every row whose NEW is 1. The cancel key is switched off here
    ''' and is not re-enabled in this method.
    ''' </summary>
    Private Sub Sub前回抽出取消()

        Dim i As Integer
        Dim intNEW As Integer

        'ファンクションキーの設定
        gFkey(F取消) = False
        subFkey_Function()

        ' The loop runs from the last index down because RemoveAt shifts later rows up; counting
        ' upward would skip the row after each removal.
        For i = gdtbSYOHN.Rows.Count - 1 To 0 Step -1

            Dim drw As DataRow = gdtbSYOHN.Rows(i)
            ' NEW is read through implicit conversion from Object. Rows created with NewRow get
            ' the column default of 0, so the value is never DBNull here.
            intNEW = drw.Item("NEW")

            If intNEW = 1 Then
                gdtbSYOHN.Rows.RemoveAt(i)
            End If

        Next

        'ファンクションキーの設定
        gFkey(F実行) = False
        subFkey_Function()

        If gdtbSYOHN.Rows.Count > 0 Then
            'Ｆ１２：条件クリア
            gFkey(F実行) = True
            'ファンクションキーの設定
            subFkey_Function()
        End If

        lbl抽出商品.Text = Format(gdtbSYOHN.Rows.Count, "#0")

    End Sub



    ''' <summary>
    ''' When gintSYS_TYPE is 1, the system directory copy is preferred and the application path is
    ''' the fallback; any other type uses the application path only.
    ''' </summary>
    Private Sub subXml_画面定義_Read()

        Dim objXmlStream As System.IO.StreamReader

        With gobjCommDB
            If .gintSYS_TYPE = 1 Then
                mstrXml画面定義_File = .mstrSYSTEM_DIR + mstr画面定義_File
                If System.IO.File.Exists(mstrXml画面定義_File) = False Then
                    mstrXml画面定義_File = gstrAPL_PATH + mstr画面定義_File
                End If
            Else
                mstrXml画面定義_File = gstrAPL_PATH + mstr画面定義_File
            End If
        End With

        '各項目定義XMLファイルが存在するかを判定
        If System.IO.File.Exists(mstrXml画面定義_File) = True Then

            ' Shift_JIS and serializer must be assigned before this is called.
            objXmlStream = New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)

            'XMLファイルの読込
            Try
                ' Shift_JIS and serializer must be set before this runs. The file is closed right
                ' after reading, and only then are the items converted and the screen built. Any
                ' exception in these three steps shows message 90/90 (when FncGET_MSG returns
                ' True) and closes the form.
                mXml画面定義 = serializer.Deserialize(objXmlStream)
                objXmlStream.Close()

                subXml_to_項目Data()

                sub画面項目セット処理()

            Catch ex As System.Exception
                With gobjCommDB
                    If .FncGET_MSG(90, 90) = True Then
                        MsgBox(.mstrMsg_1)
                    End If
                End With
                objXmlStream.Close()
                Me.Close()
            End Try
        Else

            ' With no file, defaults are built and written to the chosen path, so the next run
            ' reads them back. The same conversion and screen setup then follow as for a read
            ' file.
            subXML_NoFile()
            subXml_to_項目Data()

            sub画面項目セット処理()


        End If

    End Sub

    ''' <summary>
    ''' Each entry is one comma-separated string. Its first field is a placeholder at index 0, and
    ''' the remaining item fields follow the order named in Xml名称. Checkbox and radio strings use a
    ''' different layout: a flag, a group name, position and size, then six groups of flag, X, Y and
    ''' caption. The trailing comma on each string yields one extra empty element after Split.
    ''' </summary>
    Private Sub subXML_NoFile()


        With mXml画面定義
            .Xml名称 = "Dummy,Name              ,Flag,Key,PosX,PosY,Inde,Tabs,Home,Order,Note,NoteContents  ,ToTxtFlag,InitFrom,     InitTo       ,NnsMaxByte,CopyFlag,Memo1                                                        ,Meno2             ,"
            .Xmlタイトル = "Dummy,              ,0000,000,0000,0000,0000,0000,0999,00000,0000,              ,000000000,0000000000000,000000000000000,0000000000,00000000,商　品　抽　出                                               ,                  ,"
            .Xml店舗 = "Dummy,対象店舗*:        ,0001,001,0040,0010,0001,0001,0003,00000,0000,店舗          ,000000001,0000000000000,000000000099999,0000000005,00000001,店舗番号を設定してください。　０－９９９９９                 ,                  ,"
            .Xml部門 = "Dummy,部門*:            ,0001,002,0040,0050,0002,0001,0005,00000,0002,部門          ,000000001,0000000000000,000000000009999,0000000005,00000001,部門番号を設定してください。  ０－９９９９                   ,                  ,"
            .Xml仕入 = "Dummy,仕入先*:          ,0001,003,0040,0090,0003,0001,0008,00000,0002,仕入先        ,000000001,0000000000000,000000000999999,0000000006,00000001,仕入先番号を設定してください。  ０－９９９９９９             ,                  ,"
            .Xmlメーカー = "Dummy,メーカー*:    ,0001,004,0040,0130,0004,0001,0009,00000,0000,メーカー      ,000000001,0000000000000,000000999999999,0000000009,00000001,メーカー番号を設定してください。　０－９９９９９９９９９     ,                  ,"
            .Xmlクラス = "Dummy,クラス*:        ,0001,005,0040,0170,0005,0001,0023,00000,0000,クラス        ,000000001,0000000000000,000000000009999,0000000004,00000001,クラス番号を設定してください。　０－９９９９                 ,                  ,"
            .Xmlレポート = "Dummy,レポート :    ,0001,006,0040,0210,0006,0001,0000,00000,0000,ﾚﾎﾟｰﾄ         ,000000001,0000000000000,000000000009999,0000000004,00000001,レポート番号を設定してください。　０－９９９９               ,                  ,"
            .Xml商品 = "Dummy,商品 :            ,0001,007,0040,0290,0008,0001,0000,00000,0000,商品　　　    ,000000001,0000000000000,009999999999999,0000000013,00000001,商品番号を設定してください。　０－９９９９９９９９９９９９９ ,                  ,"
            .Xml免税区分 = "Dummy,免税区分  :　   ,0001,020,0040,0250,0007,0001,0000,00000,0000,免税区分      ,000000001,0000000000000,000000000000009,0000000001,00000001,免税区分を設定してください。　０：通常　１：一般物品　２：消耗品　９：部門に準ずる, ,"
            .Xml担当者 = "Dummy,担当者*:        ,0001,008,0500,0010,0009,0001,0014,00000,0002,担当者        ,000000001,0000000000000,000000000099999,0000000005,00000001,担当者番号を設定してください。　０－９９９９９               ,                  ,"
            .Xml棚番号 = "Dummy,棚番号*: 　　　 ,0001,009,0500,0050,0010,0001,0000,00000,0000,棚番号　      ,000000001,0000000000000,000000099999999,0000000008,00000001,棚番号を設定してください。　０－９９９９                     ,                  ,"
            .Xml登録日付 = "Dummy,登録日付 : 　 ,0001,010,0500,0090,0011,0001,0900,00000,0000,登録日付　　　,000000001,0000000000000,000000099999999,0000000010,00000001,登録日付を設定してください。　０－９９９９９９９９           ,                  ,"
            .Xml最終売上 = "Dummy,最終売上 : 　 ,0001,011,0500,0130,0012,0001,0900,00000,0000,最終売上　　　,000000001,0000000000000,000000099999999,0000000010,00000001,最終売上日付を設定してください。　０－９９９９９９９９       ,                  ,"
            .Xml品番 = "Dummy,品番 : 　　　     ,0000,012,0500,0170,0013,0001,0030,00000,0000,品番　　　    ,000000001,             ,zzzzzzzzzzzzzzz,0000000015,00000001,品番を設定してください。　－ｚｚｚｚｚｚｚｚｚｚｚｚｚｚｚ   ,                  ,"
            .Xmlカラー = "Dummy,カラー*: 　　   ,0000,013,0500,0210,0014,0001,1308,00000,0000,カラー　　    ,000000001,0000000000000,000000000009999,0000000004,00000001,カラー番号を設定してください。　０－９９９９                 ,                  ,"
            .Xmlサイズ = "Dummy,サイズ*: 　　   ,0000,014,0500,0250,0015,0001,1306,00000,0000,サイズ　　    ,000000001,0000000000000,000000000009999,0000000004,00000001,サイズ番号を設定してください。　０－９９９９                 ,                  ,"
            .Xmlメーカー名称 = "Dummy,メーカー名称: ,0000,000,0040,0290,0016,0000,0000,00000,0000,メーカー  ,000000000,             ,               ,0000000020,00000000,メーカー名称を設定してください。　０－９９９９９９９９９     ,                  ,"
            .Xml速報在庫 = "Dummy,速報在庫 :    ,0000,006,0040,0310,0017,0001,0000,00000,0000,速報在庫      ,000000001,0000000000000,000000000009999,0000000004,00000001,速報在庫数量を設定してください。　-9999～9999               ,                  ,"
            .Xml季節 = "Dummy,季節*:     　　   ,0000,014,0500,0290,0018,0001,1303,00000,0000,季節　　      ,000000001,0000000000000,000000000009999,0000000004,00000001,季節番号を設定してください。　０－９９９９                 ,                  ,"
            .Xmlカラー名称 = "Dummy,カラー名称 :　   ,0000,018,0500,0330,0019,0001,0000,00000,0000,カラー名称　  ,000000001,　　　　　　　,zzzzzzzzzz,0000000010,00000001,カラー名称を設定してください。　                 ,                  ,"
            .Xmlサイズ名称 = "Dummy,サイズ名称 :　   ,0000,019,0500,0350,0020,0001,0000,00000,0000,サイズ名称　  ,000000001,　　　　　　　,zzzzzzzzzz,0000000010,00000001,サイズ名称を設定してください。　                ,                  ,"
            .Xmlチェック1 = "使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NoyUse  ,,,"
            .Xmlチェック2 = "使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
            .Xmlラジオ1 = "　Use     ,1,対象範囲,025,105,963,050,0,500,021,商品・売上 両対象,1,100,021,商品のみ 対象,0,300,021,売上のみ 対象,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
            .Xmlラジオ2 = "　使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
            .Xmlラジオ3 = "　使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"

            .Xml帳票ヘッダーA = "Dummy,顧客番号  ,カナ氏名  ,性別      ,生年月日  ,店舗      ,備考      ,電話番号  ,郵便番号  ,住所－１      ,住所－２      ,商圏      ,DM発行    ,履歴集計    ,ﾗﾝｸ       ,,,,,,,,,,,,,,,,,,"
            .Xml帳票ヘッダーB = "Dummy,          ,顧客氏名  ,結婚      ,入会日付  ,担当      ,連絡先    ,電話番号  ,郵便番号  ,連絡先住所－１,連絡先住所－２,職業      ,DM送付    ,売掛管理    ,締日      ,,,,,,,,,,,,,,,,,,"
            .Xml帳票ヘッダーC = "Dummy,          ,抽出リスト,誕生月    ,          ,          ,          ,          ,          ,              ,              ,          ,集計期間  ,期間買上金額,最終来店日,,,,,,,,,,,,,,,,,,"
            .Xml帳票ヘッダーD = "Dummy,          ,          ,          ,          ,          ,          ,          ,          ,              ,              ,          ,          ,            ,          ,,,,,,,,,,,,,,,,,,"

            .Xmlプリンター = ""
        End With

        ' False overwrites any existing file. Writing in Shift_JIS keeps the file readable by the
        ' Shift_JIS reader in subXml_画面定義_Read.
        Dim objXmlStream As System.IO.StreamWriter = New System.IO.StreamWriter(mstrXml画面定義_File, False, Shift_JIS)

        serializer.Serialize(objXmlStream, mXml画面定義)

        objXmlStream.Close()

    End Sub

    Private Sub subXml_to_項目Data()

        Dim strData() As String


        ' The title's home value is set before its definition string is converted.
        gudt項目Data(C_タイトル).mintHome = 14 '見出し行（常に見出し行）

        strData = Split(mXml画面定義.Xmlタイトル, ",")
        sub各項目定義変換処理(strData, C_タイトル)

        strData = Split(mXml画面定義.Xml店舗, ",")
        sub各項目定義変換処理(strData, C_店舗)

        strData = Split(mXml画面定義.Xml部門, ",")
        sub各項目定義変換処理(strData, C_部門)

        strData = Split(mXml画面定義.Xml仕入, ",")
        sub各項目定義変換処理(strData, C_仕入)

        strData = Split(mXml画面定義.Xmlメーカー, ",")
        sub各項目定義変換処理(strData, C_メーカー)

        strData = Split(mXml画面定義.Xmlクラス, ",")
        sub各項目定義変換処理(strData, C_クラス)

        strData = Split(mXml画面定義.Xmlレポート, ",")
        sub各項目定義変換処理(strData, C_レポート)

        strData = Split(mXml画面定義.Xml商品, ",")
        sub各項目定義変換処理(strData, C_商品)

        strData = Split(mXml画面定義.Xml担当者, ",")
        sub各項目定義変換処理(strData, C_担当者)

        strData = Split(mXml画面定義.Xml棚番号, ",")
        sub各項目定義変換処理(strData, C_棚番号)


        strData = Split(mXml画面定義.Xml登録日付, ",")
        sub各項目定義変換処理(strData, C_登録日付)

        strData = Split(mXml画面定義.Xml最終売上, ",")
        sub各項目定義変換処理(strData, C_最終売上)

        strData = Split(mXml画面定義.Xml品番, ",")
        sub各項目定義変換処理(strData, C_品番)

        strData = Split(mXml画面定義.Xmlカラー, ",")
        sub各項目定義変換処理(strData, C_カラー)

        strData = Split(mXml画面定義.Xmlサイズ, ",")
        sub各項目定義変換処理(strData, C_サイズ)

        ' In VB, comparing a String with Nothing is also true for an empty string. An entry that
        ' is empty, or absent from the deserialized XML, is therefore skipped, and that item's
        ' existing definition is left unchanged.
        If mXml画面定義.Xmlメーカー名称 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xmlメーカー名称, ",")
            sub各項目定義変換処理(strData, C_メーカー名称)
        End If

        If mXml画面定義.Xml速報在庫 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xml速報在庫, ",")
            sub各項目定義変換処理(strData, C_速報在庫)
        End If

        If mXml画面定義.Xml季節 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xml季節, ",")
            sub各項目定義変換処理(strData, C_季節)
        End If


        If mXml画面定義.Xmlカラー名称 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xmlカラー名称, ",")
            sub各項目定義変換処理(strData, C_カラー名称)
        End If

        If mXml画面定義.Xmlサイズ名称 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xmlサイズ名称, ",")
            sub各項目定義変換処理(strData, C_サイズ名称)
        End If

        ' The tax-exemption entry is split and converted without the empty check used for the five
        ' entries above.
        strData = Split(mXml画面定義.Xml免税区分, ",")
        sub各項目定義変換処理(strData, C_免税区分)

        'チェックボックス
        strData = Split(mXml画面定義.Xmlチェック1, ",")
        ' Checkbox strings need at least 31 fields, because subチェックボックス定義変換処理 reads indexes 1
        ' through 30.
        subチェックボックス定義変換処理(strData, C_チェック1)

        strData = Split(mXml画面定義.Xmlチェック2, ",")
        subチェックボックス定義変換処理(strData, C_チェック2)

        'ラジオボタン
        strData = Split(mXml画面定義.Xmlラジオ1, ",")
        ' The radio definitions go to their own converter, which receives the same kind of field
        ' array as the checkbox converter.
        subラジオボックス定義変換処理(strData, C_ラジオ1)

        strData = Split(mXml画面定義.Xmlラジオ2, ",")
        subラジオボックス定義変換処理(strData, C_ラジオ2)

        strData = Split(mXml画面定義.Xmlラジオ3, ",")
        subラジオボックス定義変換処理(strData, C_ラジオ3)

        '帳票ヘッダー
        strData = Split(mXml画面定義.Xml帳票ヘッダーA, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー1)

        strData = Split(mXml画面定義.Xml帳票ヘッダーB, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー2)

        strData = Split(mXml画面定義.Xml帳票ヘッダーC, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー3)

        strData = Split(mXml画面定義.Xml帳票ヘッダーD, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー4)

        'プリンター

        gstrPrinterNm = mXml画面定義.Xmlプリンター

        'Command

        strData = Split(mstrCommand, ",")
        ' The command string, split on commas, fills the command slots.
        subCommand項目定義変換処理(strData)

    End Sub

    Private Sub subCommand項目定義変換処理(ByVal strData() As String)

        Dim i As Integer

        ' Piece i is stored in slot i + 1, so only the first five pieces are used. Extra pieces
        ' are ignored, and with fewer pieces the higher slots keep their previous values.
        For i = 0 To strData.GetUpperBound(0)
            Select Case i
                Case 0

                    gudtCommandData(1).mstrCommand = strData(0)

                Case 1

                    gudtCommandData(2).mstrCommand = strData(1)

                Case 2

                    gudtCommandData(3).mstrCommand = strData(2)

                Case 3

                    gudtCommandData(4).mstrCommand = strData(3)

                Case 4

                    gudtCommandData(5).mstrCommand = strData(4)

            End Select
        Next

    End Sub
    Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

    End Sub

    ''' <summary>
    ''' Fields are assigned through VB's implicit string conversion, so a non-numeric value in a
    ''' numeric field throws. Each caption flag comes from the fields at indexes 7, 11, 15, 19, 23
    ''' and 27.
    ''' </summary>
    Private Sub subチェックボックス定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        With gudtチェックボックス項目Data(intI)
            .mintFlag = strData(1)
            .mstrGbxNm = strData(2)
            .mintLocationX = strData(3)
            .mintLocationY = strData(4)
            .mintSizeWidth = strData(5)
            .mintSizeHeight = strData(6)

            ' Converting the flag text to Boolean gives False for "0" and True for any other
            ' number, so both 1 and 2 enable the caption.
            .mblnchkNm1Flag = strData(7)
            .mintchkNm1_X = strData(8)
            .mintchkNm1_Y = strData(9)
            .mstrchkNm1 = strData(10)

            .mblnchkNm2Flag = strData(11)
            .mintchkNm2_X = strData(12)
            .mintchkNm2_Y = strData(13)
            .mstrchkNm2 = strData(14)

            .mblnchkNm3Flag = strData(15)
            .mintchkNm3_X = strData(16)
            .mintchkNm3_Y = strData(17)
            .mstrchkNm3 = strData(18)

            .mblnchkNm4Flag = strData(19)
            .mintchkNm4_X = strData(20)
            .mintchkNm4_Y = strData(21)
            .mstrchkNm4 = strData(22)

            .mblnchkNm5Flag = strData(23)
            .mintchkNm5_X = strData(24)
            .mintchkNm5_Y = strData(25)
            .mstrchkNm5 = strData(26)

            .mblnchkNm6Flag = strData(27)
            .mintchkNm6_X = strData(28)
            .mintchkNm6_Y = strData(29)
            .mstrchkNm6 = strData(30)

            ' Only a flag of 2 sets the matching _Chk value to True; any other flag leaves it as
            ' it was rather than clearing it. For example, "2" gives a flag of True and _Chk of
            ' True, while "0" gives False and an unchanged _Chk.
            If CInt(strData(7)) = 2 Then
                .mblnchkNm1_Chk = True
            End If
            If CInt(strData(11)) = 2 Then
                .mblnchkNm2_Chk = True
            End If
            If CInt(strData(15)) = 2 Then
                .mblnchkNm3_Chk = True
            End If
            If CInt(strData(19)) = 2 Then
                .mblnchkNm4_Chk = True
            End If
            If CInt(strData(23)) = 2 Then
                .mblnchkNm5_Chk = True
            End If
            If CInt(strData(27)) = 2 Then
                .mblnchkNm6_Chk = True
            End If
        End With

    End Sub


End Class

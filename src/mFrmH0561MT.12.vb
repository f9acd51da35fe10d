' Part of the main extraction form. Routines here build code-to-name lookup tables and reset the
' search screen. Each lookup builder adds a CD primary-key column and an NM column to one of the
' module's shared DataTables. It then fills the table, either through a master object scoped to
' the configured company or from a fixed in-code list. For part numbers the schema is built once,
' then filled per maker and bound to both part-number combos. Screen initialisation writes each
' item's From/To defaults into its text-box pair, clears the name labels, sets function-key flags
' and arranges the store fields from the lock and store settings. The file also declares the data
' structures used for range conditions and screen definitions, and a lazily created resource
' accessor.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports System.Runtime.InteropServices

Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

#Region "クラス取得(基本情報一式)"
    ''' <summary>
    ''' Builds the class table with an Int32 CD key and then fetches rows for gintIni会社. A second
    ''' call on the same table throws when CD is added again.
    ''' </summary>
    Private Sub subGetClassNM()

        Dim key(0) As DataColumn
        'データテーブル作成
        key(0) = gdtbClass.Columns.Add("CD", Type.GetType("System.Int32"))
        gdtbClass.PrimaryKey = key
        gdtbClass.Columns.Add("NM", Type.GetType("System.String"))

        'マスタ取得(読込)
        With gobjClass
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbClass)
        End With

    End Sub
#End Region

#Region "品番取得(基本情報一式)"
    ''' <summary>
    ''' Creates only the empty schema with a String CD key. subGetHinbanNM_GET fills it later, so
    ''' this must run first.
    ''' </summary>
    Private Sub subGetHinbanNM()

        Dim key(0) As DataColumn

        key(0) = gdtbHinban.Columns.Add("CD", Type.GetType("System.String"))
        gdtbHinban.PrimaryKey = key
        gdtbHinban.Columns.Add("NM", Type.GetType("System.String"))

    End Sub
#End Region

#Region "品番取得処理"
    ''' <summary>
    ''' Loads part numbers for the given maker into the shared table. Both From and To combos then
    ''' bind to that one table and display NM.
    ''' </summary>
    Private Sub subGetHinbanNM_GET(ByVal intmaker As Integer)


        'マスタ取得(読込)
        With gobjHinban
            .mintKAISYA = gintIni会社

            Call .fncSQL_DataTable_Index_Get_1(gdtbHinban, intmaker)

        End With


        With cbo品番F
            .DataSource = gdtbHinban
            .DisplayMember = "NM"
        End With

        With cbo品番T
            .DataSource = gdtbHinban
            .DisplayMember = "NM"
        End With

    End Sub
#End Region

#Region "担当者取得(基本情報一式)"
    ''' <summary>
    ''' The CD key is Int64 to hold 64-bit staff codes, matching glngIni担当者.
    ''' </summary>
    Private Sub subGetTantoNM()

        Dim key(0) As DataColumn

        key(0) = gdtbTanto.Columns.Add("CD", Type.GetType("System.Int64"))
        gdtbTanto.PrimaryKey = key
        gdtbTanto.Columns.Add("NM", Type.GetType("System.String"))

        'マスタ取得(読込)
        With gobjTanto
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTanto)
        End With

    End Sub
#End Region

#Region "商品マスタ名称取得処理"
    ''' <summary>
    ''' inMain selects which name group the master returns, for example C_SUB_カラー (8) or C_SUB_サイズ
    ''' (6). The caller's table receives the columns and rows.
    ''' </summary>
    Private Sub subGetSname(ByVal inMain As Integer, ByRef DataTable As DataTable)

        Dim key(0) As DataColumn

        key(0) = DataTable.Columns.Add("CD", Type.GetType("System.Int64"))
        DataTable.PrimaryKey = key
        DataTable.Columns.Add("NM", Type.GetType("System.String"))

        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = inMain
            Call .fncSNAME_DataTable_Get_NM(DataTable)
        End With

    End Sub
#End Region

#Region "免税区分取得処理"
    ''' <summary>
    ''' Fills the tax-exempt table from the fixed list below instead of the database. The CD strings
    ''' are converted to Int32 as each row is assigned.
    ''' </summary>
    Private Sub subGetMenkbn(ByRef DataTable As DataTable)

        Dim key(0) As DataColumn
        Dim astrMnzkbn As String(,) = New String(,) {{"0", "通常"}, {"1", "一般物品"}, {"2", "消耗品"}, {"9", "部門に準ずる"}}
        Dim idxRow As Integer
        Dim intMaxRow As Integer
        Dim NewRow As DataRow

        key(0) = DataTable.Columns.Add("CD", Type.GetType("System.Int32"))
        DataTable.PrimaryKey = key
        DataTable.Columns.Add("NM", Type.GetType("System.String"))

        'データ抽出
        intMaxRow = astrMnzkbn.GetLength(0) - 1 '行数を取得（配列は０ベースなため－１）
        For idxRow = 0 To intMaxRow
            NewRow = DataTable.NewRow
            NewRow("CD") = astrMnzkbn(idxRow, 0)
            NewRow("NM") = astrMnzkbn(idxRow, 1)
            DataTable.Rows.Add(NewRow)
        Next

    End Sub
#End Region

#Region "画面初期化"
    ''' <summary>
    ''' Resets the search screen to its defaults. It relies on gcntTextBox and gudt項目Data already
    ''' being populated.
    ''' </summary>
    Private Sub sub画面初期化()
        Dim intLoopCnt As Integer
        Dim intCntNo As Integer     'Cntコントロールカウンター

        '条件の初期値セット
        '初期値をセット
        For intLoopCnt = 1 To gintMax項目
            ' From box index is 2n-1 and To box index is 2n; for example item 3 (C_仕入) uses boxes
            ' 5 and 6.
            intCntNo = ((intLoopCnt) * 2) - 1
            Select Case intLoopCnt
                Case C_メーカー名称     'メーカー名称(品名表示用)
                    ' A VB string compared with = Nothing is also true when the string is empty.
                    ' In that case the maker-name box is left untouched, and only the From box is
                    ' set otherwise.
                    If mXml画面定義.Xmlメーカー名称 = Nothing Then
                    Else
                        gcntTextBox(intCntNo).Text = gudt項目Data(intLoopCnt).mstrInitFrom.Trim
                    End If
                Case C_品番, C_サイズ名称, C_カラー名称  '品番,色名,サイズ名(TextBox側に文字列をセット
                    gcntTextBox(intCntNo).Text = gudt項目Data(intLoopCnt).mstrInitFrom.Trim
                    gcntTextBox(intCntNo + 1).Text = gudt項目Data(intLoopCnt).mstrInitTo.Trim
                ' A Long such as 12345678 is shown as "1234/56/78".
                Case C_登録日付, C_最終売上     '日付の項目なので"0000/00/00"の形式で表示
                    gcntTextBox(intCntNo).Text = Format(gudt項目Data(intLoopCnt).mlngInitFrom, "0000/00/00")
                    gcntTextBox(intCntNo + 1).Text = Format(gudt項目Data(intLoopCnt).mlngInitTo, "0000/00/00")
                Case Else
                    ' "#0" prints the number without padding, so 0 shows as "0".
                    gcntTextBox(intCntNo).Text = Format(gudt項目Data(intLoopCnt).mlngInitFrom, "#0")
                    gcntTextBox(intCntNo + 1).Text = Format(gudt項目Data(intLoopCnt).mlngInitTo, "#0")
            End Select
        Next

        ' Clears the name labels so names from an earlier search do not remain beside reset codes.
        lbl店舗F.Text = ""
        lbl店舗T.Text = ""

        lbl部門F.Text = ""
        lbl部門T.Text = ""

        lbl仕入F.Text = ""
        lbl仕入T.Text = ""


        lblメーカF.Text = ""
        lblメーカT.Text = ""

        lblクラスF.Text = ""
        lblクラスT.Text = ""

        lbl商品F.Text = ""
        lbl商品T.Text = ""

        lbl担当者F.Text = ""
        lbl担当者T.Text = ""

        lbl品番F.Text = ""
        lbl品番T.Text = ""

        lblカラーF.Text = ""
        lblカラーT.Text = ""

        lblサイズF.Text = ""
        lblサイズT.Text = ""

        lbl免税区分F.Text = ""
        lbl免税区分T.Text = ""

        lbl季節F.Text = ""
        lbl季節T.Text = ""

        'Fﾌﾚｰﾑ初期化
        gFkey(F終了) = True  '終了
        gFkey(F中止) = True  '中止
        gFkey(F検索) = True  '検索
        gFkey(F実行) = False  '実行
        gFkey(F担当) = True  '担当者
        gFkey(F設定) = True  '設定
        Call subFkey_Function()

        gblnChk_Cancel = False

        ' Resets the extracted-product count shown on screen, and gdtbSYOHN's rows are cleared to
        ' match.
        lbl抽出商品.Text = "0"

        gdtbSYOHN.Clear()

        '店舗コードをロックするか否か
        If gintSyohnTenpoLock = 1 Then
            ' Locked mode fixes both store codes to "0" and hides the store fields. The first
            ' Focus on a hidden box does nothing, so input starts at 部門F.
            txt店舗F.Text = "0"
            txt店舗T.Text = "0"

            lbl店舗.Visible = False

            txt店舗F.Visible = False
            cbo店舗F.Visible = False
            lbl店舗F.Visible = False
            lbl店舗から.Visible = False
            txt店舗T.Visible = False
            cbo店舗T.Visible = False
            lbl店舗T.Visible = False

            Call txt店舗F.Focus()
            '１カーソル移動("部門Fromコード")
            Call txt部門F.Focus()

        ElseIf gintIni処理店舗 = 99999 Then
            'ログインユーザーの担当範囲設定が全店舗の場合
            txt店舗F.Focus()
        Else
            'ログインユーザーの担当範囲設定が店舗指定の場合

            '担当者が一店舗の担当なので、
            '取消・変更・削除のみの機能で使う予定なのでMode0、１は使えない
            'まだ作ってないけれどMode2使用の仕入入力とか担当一店舗なので
            '店舗入力の必要がない。
            txt店舗F.Enabled = False    'Fromコード入力可を無効にする
            cbo店舗F.Enabled = False    'Fromリストボックス入力可を無効にする
            lbl店舗から.Visible = False 'から
            txt店舗T.Visible = False    'Toテキスト不可(非表示)
            cbo店舗T.Visible = False    'Toリストボックス入力不可(非表示)
            lbl店舗T.Visible = False    'Toラベル非表示

            ' From and To are set to the same store, which narrows the range to that single store.
            ' The To fields are hidden, and the name is looked up for the label.
            txt店舗F.Text = Format(gintIni処理店舗, "#0")
            txt店舗T.Text = Format(gintIni処理店舗, "#0")
            lbl店舗F.Text = fncTenpo_Nm_Get(txt店舗F.Text)

            ' txt店舗F is disabled and cannot take focus, so focus ends on txt部門F.
            Call txt店舗F.Focus()
            'Mode0と1の仕入は部門によって、追加入力を可能にする制御を行っているので開始カーソルは、部門Fromコードになる
            Call txt部門F.Focus()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' One numeric range condition, with a lower and an upper bound.
    ''' </summary>
    Public Structure FromTo
        Dim FromData As Long
        Dim ToData As Long
    End Structure

    ''' <summary>
    ''' One string per screen item or option. sub画面初期化 reads Xmlメーカー名称 from mXml画面定義 of this type.
    ''' </summary>
    Public Structure XmlData
        Public Xml名称 As String
        Public Xmlタイトル As String
        Public Xml店舗 As String
        Public Xml部門 As String
        Public Xml仕入 As String
        Public Xmlメーカー As String
        Public Xmlクラス As String
        Public Xmlレポート As String
        Public Xml商品 As String
        Public Xml担当者 As String
        Public Xml棚番号 As String
        Public Xml登録日付 As String
        Public Xml最終売上 As String
        Public Xml品番 As String
        Public Xmlカラー As String
        Public Xmlサイズ As String
        Public Xmlメーカー名称 As String
        Public Xml速報在庫 As String
        Public Xml季節 As String
        Public Xmlカラー名称 As String
        Public Xmlサイズ名称 As String
        Public Xml免税区分 As String
        Public Xmlチェック1 As String
        Public Xmlチェック2 As String
        Public Xmlラジオ1 As String
        Public Xmlラジオ2 As String
        Public Xmlラジオ3 As String
        Public Xml帳票ヘッダーA As String
        Public Xml帳票ヘッダーB As String
        Public Xml帳票ヘッダーC As String
        Public Xml帳票ヘッダーD As String
        Public Xmlプリンター As String
    End Structure

    ''顧客データ抽出条件
    Public Structure 抽出条件
        ''' <summary>
        ''' Boolean despite the 0/1 comment: False corresponds to 0 and True to 1.
        ''' </summary>
        Public 対象区分 As Boolean '　0:常時　　1:時間指定
        Public 郵便番号 As FromTo
        Public 加入店舗 As FromTo
        Public 担当者 As FromTo
        Public 地区 As FromTo
        Public ランク As FromTo
        Public 商圏 As FromTo           'New
        Public 抽出リスト As FromTo           'New
        Public 誕生月 As FromTo
        Public 性別 As FromTo
        Public 結婚 As FromTo
        Public 職業 As FromTo
        Public DM発行 As FromTo
        Public 入会日付 As FromTo
        Public 集計期間 As FromTo
        Public 最終来店日 As FromTo
        Public 期間買上額 As FromTo
        Public 自由区分1 As FromTo
        Public 自由区分2 As FromTo
        Public 自由区分3 As FromTo
        Public 自由区分4 As FromTo
        Public 自由区分5 As FromTo
        Public 自由区分6 As FromTo
        Public ポイント As FromTo
        Public 有効日付 As FromTo
    End Structure

End Class

Namespace My.Resources


    ''' <summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is created on first access and reused afterwards.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("H0561MT.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' While this is Nothing, resource lookups use the current thread's UI culture.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace

' Holds the program-wide constants and mutable global state that the forms read and write
' directly. It defines layout offsets and function-key numbers. It also defines item index
' constants that select entries in gudt項目Data and text-box pairs in gcntTextBox. Settings fields
' prefixed gIni hold values read from the settings file, such as company, store, password and
' paths. Shared Oracle command and connection objects live here, along with master lookup objects
' and DataTables that the forms fill with CD/NM code-name pairs. Because nothing here is
' encapsulated, any form can change a value another form relies on, so initialisation order
' matters.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Module ModH0561MT_Main

    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'コントロール開始位置設定定数
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_Top_A As Integer = 21                'Top開始位置
    Public Const C_Left_A As Integer = 120              'Left開始位置
    Public Const C_Left_B As Integer = 245              'Left開始位置
    Public Const C_Left_C As Integer = 265              'Left開始位置
    Public Const C_Left_D As Integer = 288              'Left開始位置
    Public Const C_Left_E As Integer = 413              'Left開始位置

    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'コントロール開始位置設定定数(部門・商品グループ)
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_CalendarX_From As Integer = 535      'カレンダーＦｒｏｍ領域開始位置
    Public Const C_CalendarX_To As Integer = 768        'カレンダーＴｏ領域開始位置
    Public Const C_CalendarWidth As Integer = 136       'カレンダーサイズ
    Public Const C_CalendarHeight As Integer = 145      'カレンダーサイズ

    ''' <summary>
    ''' The combo To area starts 235 pixels after the From area (568 - 333), which leaves room for
    ''' the 146-pixel list width.
    ''' </summary>
    Public Const C_ComboBoxX_From As Integer = 333      'コンボボックス・From領域開始位置
    Public Const C_ComboBoxX_To As Integer = 568      'コンボボックス・To領域開始位置
    Public Const C_ComboBoxWidth As Integer = 146       'コンボボックスリストサイズ

    Public Const C_ComboBoxWidth_Org As Integer = 20       'コンボボックスリストサイズ
    Public Const C_ComboBoxHeight As Integer = 20


    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Ｆキー定義
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const F終了 As Integer = 1
    Public Const F中止 As Integer = 3
    Public Const Fフリー As Integer = 5
    Public Const F取消 As Integer = 6
    Public Const F変更 As Integer = 7
    Public Const F削除 As Integer = 8
    Public Const F出力 As Integer = 9
    Public Const F検索 As Integer = 11
    Public Const F実行 As Integer = 12
    Public Const F担当 As Integer = 13
    Public Const F設定 As Integer = 17

    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'チェックボックス静的項目定数
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_タイトル As Integer = 0
    Public Const C_店舗 As Integer = 1
    Public Const C_部門 As Integer = 2
    Public Const C_仕入 As Integer = 3
    Public Const C_メーカー As Integer = 4
    Public Const C_クラス As Integer = 5
    Public Const C_レポート As Integer = 6
    Public Const C_商品 As Integer = 7
    Public Const C_担当者 As Integer = 8
    Public Const C_棚番号 As Integer = 9
    Public Const C_登録日付 As Integer = 10
    Public Const C_最終売上 As Integer = 11
    Public Const C_品番 As Integer = 12
    Public Const C_カラー As Integer = 13
    Public Const C_サイズ As Integer = 14
    Public Const C_メーカー名称 As Integer = 15
    Public Const C_速報在庫 As Integer = 16
    Public Const C_季節 As Integer = 17
    Public Const C_カラー名称 As Integer = 18
    Public Const C_サイズ名称 As Integer = 19
    Public Const C_免税区分 As Integer = 20
    Public Const C_担当者変更 As Integer = 91

    '検索処理区分(gint処理)
    Public Enum gc処理
        商品のみ = 1
    End Enum
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'チェックボックス個別項目定数(商品-抽出方法)
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_チェック1 As Integer = 1
    Public Const C_チェック2 As Integer = 2


    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'ラジオボックス個別項目定数(抽出方法)
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_ラジオ1 As Integer = 1
    Public Const C_ラジオ2 As Integer = 2
    Public Const C_ラジオ3 As Integer = 3

    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'チェックボックスヘッダー項目定数(抽出方法)
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_ヘッダー1 As Integer = 1
    Public Const C_ヘッダー2 As Integer = 2
    Public Const C_ヘッダー3 As Integer = 3
    Public Const C_ヘッダー4 As Integer = 4

    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'その他名称のMAIN番号(カラー・サイズ)
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Const C_SUB_カラー As Integer = 8
    Public Const C_SUB_サイズ As Integer = 6
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '変数宣言
    '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public gintIni会社 As Integer '会社コード
    Public gintIni店舗 As Integer '売上得意先（店舗コード）
    Public gstrIni名称 As String '会社名称
    Public gintIni端末 As Integer '端末
    Public gstrIni端末名称 As String '端末名称
    ''' <summary>
    ''' Int64 matches the Int64 CD column that subGetTantoNM builds for the staff lookup table.
    ''' </summary>
    Public glngIni担当者 As Int64  '担当者（レジ担当者）
    '###1023 担当者を64Bitに変更
    Public gintIni複数起動 As Integer '複数起動フラグ

    Public gint処理 As Integer 'Call時の条件

    Public gstrIniオラクル As String 'オラクル起動パス
    Public gstrIniCSV_READ_PATH As String 'CSVファイル読込パス
    Public gstrIniCSV_READ_PATHLast As String 'CSVファイル読込パス
    Public gintIniCSV_READ_Last As Integer '最終読込CSV_No
    Public gstrIniCSV_WRITE_PATH As String 'CSVファイル出力パス
    Public gstrIniCSV_WRITE_PATHLast As String 'CSVファイル出力パス
    Public gintIniCSV_WRITE_Last As Integer '最終読込CSV_No
    Public gstrIniEXCEL_PATH As String 'EXCEL起動パス
    Public gstrIniPDF_PATH As String 'PDF起動パス
    Public gstrIniLOG_PATH As String 'ログ出力パス
    Public gstrIniLOG As String 'ログテキスト

    Public gintIni端末Level As Integer '端末レベル
    Public gintIni担当Level As Integer '起動パスワードによる担当者レベル
    Public gintIniメンテMode As Integer 'メンテＭｏｄｅ
    Public gblnIni実行chk As Boolean '実行メニューチェック有無
    ''' <summary>
    ''' The settings form compares this value, as an integer, with the value entered in
    ''' gobjPassWord.
    ''' </summary>
    Public gintIniSuperPassWord As Integer 'スーパーパスワード
    Public gintIniPrintNo As Integer '印字枚数
    Public gintIni検索 As Integer '検索判定
    ''' <summary>
    ''' In sub画面初期化, 99999 leaves store entry open. Any other value fixes both store boxes to this
    ''' code and hides the To fields.
    ''' </summary>
    Public gintIni処理店舗 As Integer '処理店舗
    Public gstrIniプリンター As String 'プリンター

    Public gintIni週開始曜日 As Integer    '週開始曜日

    Public gintIniTotalPage As Integer  '02/03/01 DMページ数を設定ファイルで変更
    Public gintIniDMType As Integer    '03/01/17 ＤＭタイプ(１＝５ﾌﾟﾛﾀｸダイレクト or ２＝ラベル)

    ''' <summary>
    ''' When this is 1, sub画面初期化 sets both store codes to "0" and hides every store field.
    ''' </summary>
    Public gintSyohnTenpoLock As Integer ' 0:Lockなし 1:Lockあり

    '###0626 業態別 ADD START
    Public gstrAPL_PATH As String   '0:自動判定 1:TMS固定
    '###0626 業態別 ADD END

    '###10/29 2008 START  コンボ表示(400->ALL)
    '#9999 ADD  START  2015/04/03  
    Public gintSTART_Date As Integer
    '#9999 ADD  END  
    Public gintSTART_Time As Integer
    Public gint期首 As Integer
    Public gint締日 As Integer
    '###10/29 2008 END  コンボ表示(400->ALL)
    Public gFkey(24) As Boolean


    ''' <summary>
    ''' sub画面初期化 resets this to False each time the screen is initialised.
    ''' </summary>
    Public gblnChk_Cancel As Boolean 'True:取消し,False:通常実行

    Public gblnERR_On As Boolean

    Public gconCONTROL As Object

    Public gintPrintType As Integer

    Public gblnItemTenpo As Boolean

    Public gblnAllTenpo As Boolean

    Public gItemData As UriData

    Public Structure UriData
        Dim intTENPO As Integer
        Dim decKosu As Decimal
        Dim decUrkei As Decimal
        Dim decKyakuSuu As Decimal

    End Structure


    Public gstrName As String = "NNS_MATE"
    Public gstrVER As String = ""

    Public gstrPGMID As String = "H0561MT"

    'オラクルコマンドオブジェクトの生成
    Public gcmdMate As New OracleCommand
    Public gcnnMate As New OracleConnection
    'oracleアクセスクラス
    Public gobjCommDB As New clsCommDB.mclsCommDB
    '店舗クラス
    Public gobjTenpo As New clsTENPO.mclsTENPO
    '担当者クラス
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjSName As New clsSNAME.mclsSNAME
    '部門クラス
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    '仕入先クラス
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    'メーカークラス
    Public gobjMaker As New clsMAKER.mclsMAKER
    'クラスクラス
    Public gobjClass As New clsCLASS.mclsCLASS
    '品番ｸﾗｽ
    Public gobjHinban As New clsHINBAN.mclsHINBAN
    ''' <summary>
    ''' One dialog instance is reused. After ShowDialog returns, callers read its mintPassWord.
    ''' </summary>
    Public gobjPassWord As New cls共通.mFrmPassWord '起動時パスワードクラス

    ''' <summary>
    ''' g日付管理 below is a second, separate instance of the same class, so state set on one is not
    ''' seen through the other.
    ''' </summary>
    Public gobj日付管理 As New cls共通.mCls日付管理

    Public gFrmMs_Get As New frmMASTER_GET.mfrmMASTER_GET

    '20060403 追加 商品リスト画面
    Public gFrm商品抽出一覧 As New Frm商品抽出一覧.mFrm商品抽出一覧

    Public g日付管理 As New cls共通.mCls日付管理

    ''' <summary>
    ''' The arrays gudt項目Data and gcntTextBox are sized from this value when the module initialises,
    ''' so it must be declared above them. Changing it later does not resize them.
    ''' </summary>
    Public gintMax項目 As Integer = 20

    ''' <summary>
    ''' sub画面初期化 clears its rows but not its columns.
    ''' </summary>
    Public gdtbSYOHN As New DataTable

    'テーブルカラムPKデータテーブル取得用
    'PK:KAISYA,TENPO,BUMON,SYONIN,MAKER,CLS
    Public gdtbSelectKMF As New DataTable

    '仕入先、区分等数値項目取得用
    Public gDBTable As New DataTable

    '汎用ファンクションパネル
    Public gcntFP As New cntFkeyPanel.cntFkeyPanel

    'テーブルカラム名称データテーブル取得用
    Public gdtbTenpo As New DataTable    '＠店舗
    Public gdtbTanto As New DataTable    '＠担当者
    Public gdtbBumon As New DataTable    '＠部門
    Public gdtbSiire As New DataTable    '＠仕入
    Public gdtbMaker As New DataTable    '＠メーカー
    Public gdtbClass As New DataTable    '＠クラス
    Public gdtbHinban As New DataTable    '＠品番
    Public gdtbColor As New DataTable    '＠カラー
    Public gdtbSize As New DataTable    '＠サイズ
    Public gdtbKisetu As New DataTable    '＠季節
    Public gdtbMenzei As New DataTable      '免税区分
    '20060718追加
    Public gudtCommandData(5) As Command項目
    Public Structure Command項目
        Dim mstrCommand As String
    End Structure

    Public gudtチェックボックス項目Data(2) As チェックボックス項目
    ''' <summary>
    ''' Describes one group box holding up to six inner controls. Each inner control has a use flag,
    ''' a position measured from the whole group, a caption and a checked state.
    ''' </summary>
    Public Structure チェックボックス項目
        '外枠
        Public mintFlag As Integer          '利用有無フラグ(0:移送対象外、1:移送対象)
        Public mstrGbxNm As String          '項目名
        Public mintLocationX As Integer     '先頭Ｘ位置（X座標）
        Public mintLocationY As Integer     '先頭Ｙ位置（Y座標）
        Public mintSizeWidth As Integer     '横幅
        Public mintSizeHeight As Integer    '高さ

        '内枠１
        Public mblnchkNm1Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm1_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm1_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm1 As String         '項目名
        Public mblnchkNm1_Chk As Boolean        'Check True:Check入り,False:Check無し

        '内枠２
        Public mblnchkNm2Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm2_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm2_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm2 As String         '項目名
        Public mblnchkNm2_Chk As Boolean        '20060228 追加 チェックボックス：チェック状態を取得


        '内枠３
        Public mblnchkNm3Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm3_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm3_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm3 As String         '項目名
        Public mblnchkNm3_Chk As Boolean        '20060228 追加 チェックボックス：チェック状態を取得

        '内枠４
        Public mblnchkNm4Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm4_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm4_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm4 As String         '項目名
        Public mblnchkNm4_Chk As Boolean        '20060228 追加 チェックボックス：チェック状態を取得

        '内枠５
        Public mblnchkNm5Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm5_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm5_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm5 As String         '項目名
        Public mblnchkNm5_Chk As Boolean        '20060228 追加 チェックボックス：チェック状態を取得

        '内枠６
        Public mblnchkNm6Flag As Boolean        'チェックボックスの利用(True:利用する,False:利用しない)
        Public mintchkNm6_X As Integer     '先頭Ｘ位置（X座標）全体から
        Public mintchkNm6_Y As Integer     '先頭Ｙ位置（Y座標）全体から
        Public mstrchkNm6 As String         '項目名
        Public mblnchkNm6_Chk As Boolean        '20060228 追加 チェックボックス：チェック状態を取得

    End Structure

    ''' <summary>
    ''' Radio groups reuse the check-box layout structure, with one entry per C_ラジオ constant plus
    ''' slot 0.
    ''' </summary>
    Public gudtラジオボックス項目Data(3) As チェックボックス項目

    Public gudt項目Data(gintMax項目) As 項目
    ''' <summary>
    ''' One screen item's definition. Initial values come in numeric (mlngInit) and string
    ''' (mstrInit) forms, and sub画面初期化 picks one form per item type.
    ''' </summary>
    Public Structure 項目
        Public mstrName As String         '項目特定位置（機能名）
        Public mintFlag As Integer        '利用有無フラグ(0:移送対象外、1:移送対象)
        Public mintKey As Integer         'Formコントロールキー
        Public mintPosX As Integer        '先頭Ｘ位置（X座標）
        Public mintPosY As Integer        '先頭Ｙ位置（Y座標）
        Public mintIndex As Integer       '追加時に設定する配列番号
        Public mintTabStop As Integer     'タブストップ順番
        Public mintHome As Integer        'Homeキー押下時の移動先インデックス
        Public mintOrder As Integer       '動的コントロールセットの順番
        Public mintNoteFlag As Integer    '注釈表示フラグ(0:表示しない、1:上段、2:下段)
        Public mstrNoteContents As String '注釈内容
        Public mintToTxtFlag As Integer   'From-To表示用テキストボックス有無フラグ(0:表示しない、1:表示)
        ''' <summary>
        ''' Date items store digits as a Long that is displayed through "0000/00/00", so 12345678
        ''' shows as "1234/56/78".
        ''' </summary>
        Public mlngInitFrom As Long       '初期値(Fromデータ用)
        Public mlngInitTo As Long         '初期値(Toデータ用)
        Public mintNnsMaxByte As Integer  '日商についてはLENBの長さを持つ
        Public mintCopyFlag As Integer    'コピー機能(0:不使用、1:使用)
        Public mstrMemo1 As String     '備考
        Public mstrMemo2 As String     '備考
        Public mstrInitFrom As String   '初期値(Fromデータ用)
        Public mstrInitTo As String     '初期値(Toデータ用)
    End Structure

    Public gHeaderTitle As String

    'すべてコントロール配列で取る様に修正
    Public gcntTextBox(gintMax項目 * 2) As TextBox

    '#2193追加対応 2017年07月12日 START
    'メーカー名称抽出区分
    Public gHandle As IntPtr
    '#2193追加対応 2017年07月12日 END
    '20060228 追加　考察区分ラジオボタン
    Public gintRbnFlag As Integer
    Public gstrPrinterNm As String


    '2007/02/09 Add Start
    '抽出方法区分別の押下状態保持用
    Public gintRbnFlag1 As Integer
    Public gintRbnFlag2 As Integer
    '2007/02/09 Add End

    'F5,F6,F7,F9の色定数
    Public gcolF表示 As Color = Color.FromArgb(40, 255, 40)  'F５
    Public gcolF即印字 As Color = Color.FromArgb(255, 130, 0)  'F9
    Public gcolFＰＤＦ As Color = Color.FromArgb(255, 0, 130)  'F6
    Public gcolFＣＳＶ As Color = Color.FromArgb(0, 130, 255)  'F7

    Public gcolB表示 As Color = Color.FromArgb(190, 255, 190)  'F５
    Public gcolB即印字 As Color = Color.FromArgb(255, 255, 190)  'F9
    Public gcolBＰＤＦ As Color = Color.FromArgb(255, 190, 255)  'F6
    Public gcolBＣＳＶ As Color = Color.FromArgb(190, 255, 255)  'F7

    Public gblnFromTo As Boolean  '店舗別抽出(Fromーtoを可とする範囲指定かToのみか)

    ''その他
    Public gstrFreeCodeName(5) As String     'フリーコードマスタ用変数        '0～5までセットする

End Module

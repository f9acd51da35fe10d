' Holds the designer-side declarations for a form: its disposal logic, the controls it exposes and
' the module-level state its other partial code works with. Most inputs come in F and T pairs of
' text boxes, and some also pair with combo boxes, one pair per filter item. The remaining fields
' keep layout file names, an XML serializer, record counters and the current focus box, all shared
' across the class's event code.
Imports Oracle.DataAccess.Client
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; the Nothing check covers a
        ' form whose designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own window resources are freed even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class's other code attach to these controls; each is
    ''' Nothing until the designer's setup code creates it.
    ''' </summary>
    Friend WithEvents cboサイズT As System.Windows.Forms.ComboBox
    Friend WithEvents cboサイズF As System.Windows.Forms.ComboBox
    Friend WithEvents txtサイズT As NnsTextBox.NnsTextBox
    Friend WithEvents txtサイズF As NnsTextBox.NnsTextBox
    Friend WithEvents lblサイズ As System.Windows.Forms.Label
    Friend WithEvents lblサイズF As System.Windows.Forms.Label
    Friend WithEvents lblサイズT As System.Windows.Forms.Label
    Friend WithEvents lbl商品F As System.Windows.Forms.Label
    Friend WithEvents lbl商品T As System.Windows.Forms.Label
    Friend WithEvents txtメーカー名称 As NnsTextBox.NnsTextBox
    Friend WithEvents lblメーカー名称 As System.Windows.Forms.Label
    Friend WithEvents lbl速報在庫から As System.Windows.Forms.Label
    Friend WithEvents txt速報在庫T As NnsTextBox.NnsTextBox
    Friend WithEvents txt速報在庫F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl速報在庫 As System.Windows.Forms.Label
    Friend WithEvents lbl季節から As System.Windows.Forms.Label
    Friend WithEvents cbo季節T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo季節F As System.Windows.Forms.ComboBox
    Friend WithEvents txt季節T As NnsTextBox.NnsTextBox
    Friend WithEvents txt季節F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl季節 As System.Windows.Forms.Label
    Friend WithEvents lbl季節F As System.Windows.Forms.Label
    Friend WithEvents lbl季節T As System.Windows.Forms.Label
    Friend WithEvents lblカラー名称から As System.Windows.Forms.Label
    Friend WithEvents txtカラー名称T As NnsTextBox.NnsTextBox
    Friend WithEvents txtカラー名称F As NnsTextBox.NnsTextBox
    Friend WithEvents lblカラー名称 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ名称から As System.Windows.Forms.Label
    Friend WithEvents txtサイズ名称T As NnsTextBox.NnsTextBox
    Friend WithEvents txtサイズ名称F As NnsTextBox.NnsTextBox
    Friend WithEvents lblサイズ名称 As System.Windows.Forms.Label
    Friend WithEvents cbo免税区分T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo免税区分F As System.Windows.Forms.ComboBox
    Friend WithEvents lbl免税区分F As System.Windows.Forms.Label
    Friend WithEvents lbl免税区分T As System.Windows.Forms.Label
    Friend WithEvents lbl免税区分から As System.Windows.Forms.Label
    Friend WithEvents txt免税区分T As NnsTextBox.NnsTextBox
    Friend WithEvents txt免税区分F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl免税区分 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts as False until the class's other code sets it.
    ''' </summary>
    Dim mblnDBOpen As Boolean       ' DB open close flag 20140729
    Dim mstr画面定義_File As String             ' 入力画面レイアウト定義ファイル名
    Dim mstr商品抽出一覧_File As String
    Dim mstrXml画面定義_File As String          ' 画面レイアウト定義XMLファイル名（フルパス）
    ''' <summary>
    ''' Stays Nothing until assigned, so any text conversion through it needs that setup first.
    ''' </summary>
    Dim Shift_JIS As Encoding

    Public mXml画面定義 As XmlData
    Dim serializer As XmlSerializer
    ''' <summary>
    ''' All three counters start at zero.
    ''' </summary>
    Dim mdecRec_Cnt As Decimal
    Dim mdecRec_Cnt_M As Decimal
    Dim mdecRec_Cnt_T As Decimal
    Dim mTxtBox As NnsTextBox.NnsTextBox           ' フォーカスのあるコントロール
    Dim mintTag As Integer
    Dim mstrCommand As String
    ''' <summary>
    ''' Public, like the layout data above, so code outside the form can read or set it.
    ''' </summary>
    Public mudt抽出条件 As 抽出条件

End Class

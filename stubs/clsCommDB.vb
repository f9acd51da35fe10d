' Stand-in for the maker's common database class (clsCommDB): the settings file 初期設定.xml in the
' program folder, the database connection, the database clock, the message table MSG and the error
' log. Also holds the base the master-class stand-ins share.
Imports System.IO
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Namespace clsCommDB

    ''' <summary>The settings file's values, as text; the numeric ones must hold numbers.</summary>
    Public Class cls初期設定
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml名称 As String
        Public Xml端末 As String
        Public Xml端末名称 As String
        Public Xml担当者 As String
        Public Xml複数起動 As String
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As String
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As String
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As String
        Public Xml担当Level As String
        Public XmlメンテMode As String
        Public Xml実行チェック As String
        Public XmlSuperPassWord As String
        Public XmlPrintNo As String
        Public Xml検索 As String
        Public Xml処理店舗 As String
        Public Xmlプリンター As String
        Public Xml週開始曜日 As String
        Public XmlTotalPage As String
        Public XmlDMType As String
        Public XmlSYS_TYPE As String
        Public XmlSYSTEM_DIR As String
    End Class

    Public Class mclsCommDB
        Private Const C_設定ファイル As String = "初期設定.xml"

        Public mstrPATH As String
        Public Xml初期設定 As New cls初期設定
        Public mcnnMate As OracleConnection
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String

        Public ReadOnly Property gintSYS_TYPE As Integer
            Get
                Return CInt(Val(Xml初期設定.XmlSYS_TYPE))
            End Get
        End Property

        Public ReadOnly Property mstrSYSTEM_DIR As String
            Get
                Return Xml初期設定.XmlSYSTEM_DIR
            End Get
        End Property

        Private ReadOnly Property mstr設定File As String
            Get
                Return Path.Combine(mstrPATH, C_設定ファイル)
            End Get
        End Property

        ''' <summary>Reads the settings file; False when it is missing or unreadable.</summary>
        Public Function pfc共通開始() As Boolean
            If Not File.Exists(mstr設定File) Then Return False
            Try
                Using objStream As New FileStream(mstr設定File, FileMode.Open, FileAccess.Read)
                    Xml初期設定 = CType(New XmlSerializer(GetType(cls初期設定)).Deserialize(objStream), cls初期設定)
                End Using
                Return True
            Catch ex As InvalidOperationException
                Return False
            End Try
        End Function

        ''' <summary>Writes the settings back to the file.</summary>
        Public Sub psb共通終了()
            Using objStream As New FileStream(mstr設定File, FileMode.Create, FileAccess.Write)
                Call New XmlSerializer(GetType(cls初期設定)).Serialize(objStream, Xml初期設定)
            End Using
        End Sub

        ''' <summary>Opens mcnnMate on the database file Xmlオラクル names, relative to mstrPATH.</summary>
        Public Function pfcDBOpen() As Boolean
            mcnnMate = New OracleConnection With {.ConnectionString = Path.Combine(mstrPATH, Xml初期設定.Xmlオラクル)}
            Try
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Date (yyyymmdd) and time (hhmmss) from the database clock.</summary>
        Public Function pfcGetSysdate() As Boolean
            Dim dtb As DataTable = fncSelect(mcnnMate, "SELECT strftime('%Y%m%d', 'now', 'localtime') AS D, strftime('%H%M%S', 'now', 'localtime') AS T")
            mintSYSDATE = CInt(dtb.Rows(0)("D"))
            mintSYSDATE_Time = CInt(dtb.Rows(0)("T"))
            Return True
        End Function

        ''' <summary>Message no1/no2 of table MSG into mstrMsg_1; False when there is none.</summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            Dim dtb As DataTable = fncSelect(mcnnMate, "SELECT MSG1 FROM MSG WHERE NO1 = :NO1 AND NO2 = :NO2", "NO1", intNo1, "NO2", intNo2)
            If dtb.Rows.Count = 0 Then Return False
            mstrMsg_1 = dtb.Rows(0)("MSG1").ToString
            Return True
        End Function

        ''' <summary>Appends a dated line to ERR.log in XmlLOG_PATH (the program folder when empty).</summary>
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal ex As Exception)
            Dim strDir As String = Xml初期設定.XmlLOG_PATH
            If String.IsNullOrEmpty(strDir) Then strDir = mstrPATH
            Dim strMsg As String = If(ex Is Nothing, "", ex.Message)
            File.AppendAllText(Path.Combine(strDir, "ERR.log"), Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & strPGMID & vbTab & strSQL & vbTab & strMsg & Environment.NewLine)
        End Sub

        ''' <summary>Runs a query; the values follow as name, value pairs bound to :name.</summary>
        Friend Shared Function fncSelect(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objNameValue() As Object) As DataTable
            Dim cmd As New OracleCommand With {.Connection = cnn, .CommandText = strSQL}
            For i As Integer = 0 To objNameValue.Length - 1 Step 2
                cmd.Parameters.Add(CStr(objNameValue(i)), objNameValue(i + 1))
            Next
            Dim dtb As New DataTable
            Using dtr As OracleDataReader = cmd.ExecuteReader()
                dtb.Load(dtr)
            End Using
            Return dtb
        End Function
    End Class

    ''' <summary>What the master-class stand-ins share: connection, common class and company.</summary>
    Public MustInherit Class mclsMasterBase
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Protected Function fncSelect(ByVal strSQL As String, ByVal ParamArray objNameValue() As Object) As DataTable
            Return mclsCommDB.fncSelect(mcnnMate, strSQL, objNameValue)
        End Function

        ''' <summary>Adds each row of a query selecting code and name to the caller's table (CD, NM).</summary>
        Protected Function fncFill(ByVal dtbTable As DataTable, ByVal strSQL As String, ByVal ParamArray objNameValue() As Object) As Boolean
            For Each drw As DataRow In fncSelect(strSQL, objNameValue).Rows
                dtbTable.Rows.Add(drw(0), drw(1))
            Next
            Return True
        End Function
    End Class

    ''' <summary>A master of codes and names (CD, NM) per company, such as TENPO.</summary>
    Public MustInherit Class mclsCodeMaster
        Inherits mclsMasterBase

        Private ReadOnly mstrTable As String

        Protected Sub New(ByVal strTable As String)
            mstrTable = strTable
        End Sub

        ''' <summary>Adds the company's rows (CD, NM, ordered by CD) to the caller's table.</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable) As Boolean
            Return fncFill(dtbTable, "SELECT CD, NM FROM " & mstrTable & " WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKAISYA)
        End Function
    End Class

End Namespace

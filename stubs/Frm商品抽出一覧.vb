' Stand-in for the maker's product list screen (Frm商品抽出一覧): each time it is shown it lists the
' first SYOHN_Max handed products (store, product, department, supplier and maker names), reading
' the product rows through its own clsCommDB on the program folder's settings. F1 or Escape closes.

Namespace Frm商品抽出一覧

    Public Class mFrm商品抽出一覧
        Inherits Form

        Public SyohnTenpoLock As Integer
        Public 項目定義_File As String
        Public lng担当者 As Long
        Public HeaderTitle As String
        Public SYOHN() As Long
        Public TENPO() As Integer
        Public SYOHN_Max As Integer
        Public dtbTENPO As DataTable
        Public dtbBUMON As DataTable
        Public dtbSIIRE As DataTable
        Public dtbMAKER As DataTable

        Private ReadOnly mlvwList As New ListView With {.View = View.Details, .FullRowSelect = True, .Dock = DockStyle.Fill}

        Public Sub New()
            ClientSize = New Size(900, 500)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            For Each strColumn As String In New String() {"店舗", "店舗名", "商品", "商品名", "部門名", "仕入先名", "メーカー名"}
                mlvwList.Columns.Add(strColumn, 120)
            Next
            Controls.Add(mlvwList)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then subList()
        End Sub

        Private Sub subList()
            Text = HeaderTitle & "  担当者:" & lng担当者
            mlvwList.Items.Clear()
            Dim objCommDB As New clsCommDB.mclsCommDB With {.mstrPATH = Application.StartupPath}
            If Not objCommDB.pfc共通開始() OrElse Not objCommDB.pfcDBOpen() Then Exit Sub
            Try
                For intIdx As Integer = 0 To SYOHN_Max - 1
                    Dim dtb As DataTable = clsCommDB.mclsCommDB.fncSelect(objCommDB.mcnnMate, "SELECT NM, BUMON, SIIRE, MAKER FROM SYOHN WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND CD = :CD", "KAISYA", CInt(Val(objCommDB.Xml初期設定.Xml会社)), "TENPO", TENPO(intIdx), "CD", SYOHN(intIdx))
                    Dim astrRow() As String = {TENPO(intIdx).ToString, fncName(dtbTENPO, TENPO(intIdx)), SYOHN(intIdx).ToString, "", "", "", ""}
                    If dtb.Rows.Count > 0 Then
                        With dtb.Rows(0)
                            astrRow(3) = .Item("NM").ToString
                            astrRow(4) = fncName(dtbBUMON, .Item("BUMON"))
                            astrRow(5) = fncName(dtbSIIRE, .Item("SIIRE"))
                            astrRow(6) = fncName(dtbMAKER, .Item("MAKER"))
                        End With
                    End If
                    mlvwList.Items.Add(New ListViewItem(astrRow))
                Next
            Finally
                objCommDB.mcnnMate.Close()
            End Try
        End Sub

        ''' <summary>The NM of the code in a master table keyed on CD; "" when absent.</summary>
        Private Shared Function fncName(ByVal dtbMaster As DataTable, ByVal objCD As Object) As String
            If dtbMaster Is Nothing OrElse IsDBNull(objCD) Then Return ""
            Dim drw As DataRow = dtbMaster.Rows.Find(objCD)
            Return If(drw Is Nothing, "", drw("NM").ToString)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.F1 OrElse e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace

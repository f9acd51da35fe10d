' Stand-in for the maker's master lookup dialog (frmMASTER_GET): lists the codes and names of one
' master for the company; Enter or a double click returns the chosen row, Escape returns nothing.
' Masters: 3 store, 5 department, 8 supplier, 9 maker, 23 class, 14 staff (range on the staff
' code), 30 item number (range on the maker), 13 SNAME with MAIN = mintInMasterSub. The range of
' condition 1 applies whenever the caller names the condition; its flag shows it for editing.
Imports Oracle.DataAccess.Client

Namespace frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits Form

        Public mobjCmn As clsCommDB.mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer
        Public mintInMasterSub As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutCD As String
        Public mstrOutNM As String

        Private ReadOnly mlvwList As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Dock = DockStyle.Fill}
        Private ReadOnly mpnlCond As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .Visible = False}
        Private ReadOnly mlblCond As New Label With {.AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}
        Private ReadOnly mtxtFrom As New TextBox With {.Width = 90}
        Private ReadOnly mtxtTo As New TextBox With {.Width = 90}

        Public Sub New()
            Text = "マスタ検索"
            ClientSize = New Size(420, 440)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            mlvwList.Columns.Add("コード", 120)
            mlvwList.Columns.Add("名称", 260)
            mpnlCond.Controls.AddRange(New Control() {mlblCond, mtxtFrom, New Label With {.Text = "～", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, mtxtTo})
            Controls.Add(mlvwList)
            Controls.Add(mpnlCond)
            AddHandler mlvwList.DoubleClick, Sub() subSelect()
            AddHandler mtxtFrom.Leave, AddressOf subCond_Leave
            AddHandler mtxtTo.Leave, AddressOf subCond_Leave
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            mblnOutFlag = False
            mpnlCond.Visible = mblnInCond1_Flag
            mlblCond.Text = mstrInCond1_Name
            mtxtFrom.Text = mlngInCond1_From.ToString
            mtxtTo.Text = mlngInCond1_To.ToString
            subList()
            mlvwList.Select()
        End Sub

        ''' <summary>An edited range lists the master again.</summary>
        Private Sub subCond_Leave(ByVal sender As Object, ByVal e As EventArgs)
            mlngInCond1_From = CLng(Val(mtxtFrom.Text))
            mlngInCond1_To = CLng(Val(mtxtTo.Text))
            subList()
        End Sub

        Private Sub subList()
            Dim strTable As String = Nothing
            Dim strRange As String = Nothing
            Select Case mintInMaster
                Case 3 : strTable = "TENPO"
                Case 5 : strTable = "BUMON"
                Case 8 : strTable = "SIIRE"
                Case 9 : strTable = "MAKER"
                Case 23 : strTable = "CLASS"
                Case 14 : strTable = "TANTO" : strRange = "CD"
                Case 30 : strTable = "HINBAN" : strRange = "MAKER"
            End Select
            Dim strSQL As String
            If mintInMaster = 13 Then
                strSQL = "SELECT SUB AS CD, NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB > 0 ORDER BY SUB"
            ElseIf strTable Is Nothing Then
                Exit Sub
            Else
                strSQL = "SELECT CD, NM FROM " & strTable & " WHERE KAISYA = :KAISYA"
                If strRange IsNot Nothing AndAlso Not String.IsNullOrEmpty(mstrInCond1_Name) Then strSQL &= " AND " & strRange & " BETWEEN :CFROM AND :CTO"
                strSQL &= " ORDER BY " & If(strRange = "MAKER", "MAKER, CD", "CD")
            End If
            mlvwList.Items.Clear()
            For Each drw As DataRow In clsCommDB.mclsCommDB.fncSelect(mcnnMate, strSQL, "KAISYA", mintInKaisya, "MAIN", mintInMasterSub, "CFROM", mlngInCond1_From, "CTO", mlngInCond1_To).Rows
                mlvwList.Items.Add(New ListViewItem(New String() {drw("CD").ToString, drw("NM").ToString}))
            Next
            If mlvwList.Items.Count > 0 Then mlvwList.Items(0).Selected = True
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso mlvwList.Focused Then
                subSelect()
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            End If
        End Sub

        Private Sub subSelect()
            If mlvwList.SelectedItems.Count = 0 Then Exit Sub
            With mlvwList.SelectedItems(0)
                mstrOutCD = .SubItems(0).Text
                mlngOutCD = CLng(Val(mstrOutCD))
                mstrOutNM = .SubItems(1).Text
            End With
            mblnOutFlag = True
            Close()
        End Sub
    End Class

End Namespace

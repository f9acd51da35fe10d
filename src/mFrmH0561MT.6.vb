' Handles the 登録日付 start and end inputs and builds a product query for the form. Clicking the 登録日付
' label or either date combo moves focus to the matching date box and runs subタグ処理. Pressing Enter
' in the start box sets gblnFromTo. Fnc商品_MakeSQL assembles a SELECT over SYOHN, adding MAKER only
' when the メーカー名称 item is enabled and filled.
Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    Private Sub txt登録日付F_KeyDown(sender As Object, e As KeyEventArgs) Handles txt登録日付F.KeyDown

        ' Acts only when the item's copy flag is 1; an empty start value, or one that Val reads as
        ' 0, leaves gblnFromTo unchanged.
        If gudt項目Data(C_登録日付).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt登録日付F.Text = Nothing Then Exit Sub
                If Val(txt登録日付F.Text) = 0 Then Exit Sub
                gblnFromTo = True
                Exit Sub

            End If
        End If

    End Sub

    Private Sub lbl登録日付_MouseClick(sender As Object, e As MouseEventArgs) Handles lbl登録日付.MouseClick
        ' When mintToTxtFlag is 1, the label click does nothing.
        If gudt項目Data(C_登録日付).mintToTxtFlag <> 1 Then
            Me.ActiveControl = txt登録日付F
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo登録日付F_Click(sender As Object, e As EventArgs) Handles cbo登録日付F.Click
        Me.ActiveControl = txt登録日付F
        Call subタグ処理()
    End Sub


    Private Sub cbo登録日付T_Click(sender As Object, e As EventArgs) Handles cbo登録日付T.Click
        Me.ActiveControl = txt登録日付T
        Call subタグ処理()

    End Sub

    Public Function Fnc商品_MakeSQL() As String

        Dim strSQL As String = Nothing          'SQL
        Dim strOrder As String = Nothing        'ORDER BY
        Dim blnMAKE As Boolean                  '１項目目のみTrue
        Dim blnTABLE1 As Boolean                'G.TABLE用
        Dim blnTABLE2 As Boolean                'B.TABLE用

        blnMAKE = True
        blnTABLE1 = False
        blnTABLE2 = False

        'メーカー名称が入っていた場合、MAKER結合
        If gudt項目Data(C_メーカー名称).mintFlag = 1 Then
            ' Text that is only spaces trims to empty, so no MAKER join is added.
            If txtメーカー名称.Text.Trim <> Nothing Then
                blnTABLE2 = True
            End If
        End If

        strSQL = ""

        '項目
        strSQL = strSQL & "SELECT "
        strSQL = strSQL & "    NVL(A.TENPO ,0 ) AS TENPO "
        strSQL = strSQL & "   ,NVL(A.CD    ,0 ) AS CD "

        'TABLE
        If blnTABLE2 = True Then
            strSQL = strSQL & "  FROM SYOHN A , MAKER B "
        Else
            strSQL = strSQL & "  FROM SYOHN A "
        End If

        ' Restricts to the configured company and to rows whose DELDATE is 0.
        strSQL = strSQL & " WHERE A.KAISYA= " & gintIni会社
        strSQL = strSQL & "   AND A.DELDATE =  0 "

        strSQL = strSQL & Fnc商品_Where()
        'メーカー名称が入っていた場合、MAKER結合条件追加
        If blnTABLE2 = True Then
            ' MAKER B is in the FROM list under this same flag, so its condition is appended
            ' exactly when that alias exists.
            strSQL = strSQL & Fncメーカー名称_Where()
        End If

        ' Sorts by the first selected column, TENPO.
        strSQL = strSQL & " ORDER BY 1 "


        Return strSQL

    End Function

End Class

' Stand-in for the shared product master class (clsSYOHN): one product of table SYOHN by company,
' store and code. With the store lock on, products are kept under store 0; store 0 also finds a
' product kept under any store.
Namespace clsSYOHN

    Public Structure udtSYOHN
        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mlngCD As Long
        Public mstrNM As String
    End Structure

    Public Class mclsSYOHN
        Inherits clsCommDB.mclsMasterBase

        Public mintSyohnTenpoLock As Integer
        Public mudtSYOHN(0) As udtSYOHN

        Public Sub sub商品_Clear_All()
            mudtSYOHN(0) = New udtSYOHN
        End Sub

        ''' <summary>True and mudtSYOHN(0).mstrNM when the product exists.</summary>
        Public Function fnc商品_get() As Boolean
            With mudtSYOHN(0)
                Dim intTenpo As Integer = If(mintSyohnTenpoLock = 1, 0, .mintTENPO)
                Dim dtb As DataTable = fncSelect("SELECT NM FROM SYOHN WHERE KAISYA = :KAISYA AND CD = :CD AND (TENPO = :TENPO OR :TENPO = 0) ORDER BY TENPO LIMIT 1", "KAISYA", .mintKAISYA, "CD", .mlngCD, "TENPO", intTenpo)
                If dtb.Rows.Count = 0 Then Return False
                .mstrNM = dtb.Rows(0)("NM").ToString
            End With
            Return True
        End Function
    End Class

End Namespace

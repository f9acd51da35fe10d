' Stand-in for the shared item-number master class (clsHINBAN): the item numbers (text codes) of
' table HINBAN by company and maker.
Namespace clsHINBAN

    Public Class mclsHINBAN
        Inherits clsCommDB.mclsMasterBase

        Public mintMAKER As Integer
        Public mstrHINBAN As String
        Public mstrHINBAN_NM As String

        ''' <summary>True and mstrHINBAN_NM when item number mstrHINBAN of maker mintMAKER exists.</summary>
        Public Function Fnc品番_Check() As Boolean
            Dim dtb As DataTable = fncSelect("SELECT NM FROM HINBAN WHERE KAISYA = :KAISYA AND MAKER = :MAKER AND CD = :CD", "KAISYA", mintKAISYA, "MAKER", mintMAKER, "CD", mstrHINBAN)
            If dtb.Rows.Count = 0 Then Return False
            mstrHINBAN_NM = dtb.Rows(0)("NM").ToString
            Return True
        End Function

        ''' <summary>Empties the caller's table, then adds the maker's item numbers (CD, NM).</summary>
        Public Function fncSQL_DataTable_Index_Get_1(ByVal dtbTable As DataTable, ByVal intMaker As Integer) As Boolean
            dtbTable.Clear()
            Return fncFill(dtbTable, "SELECT CD, NM FROM HINBAN WHERE KAISYA = :KAISYA AND MAKER = :MAKER ORDER BY CD", "KAISYA", mintKAISYA, "MAKER", intMaker)
        End Function
    End Class

End Namespace

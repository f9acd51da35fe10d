' Stand-in for the shared other-names master class (clsSNAME): the lists of table SNAME (colours,
' sizes, seasons, ...) by MAIN number, one name by MAIN and SUB, and a row's VALUE1.
Namespace clsSNAME

    Public Structure udtSNAME
        Public mintKAISYA As Integer
        Public mintMAIN As Integer
        Public mlngSUB As Long
        Public mdecVALUE1 As Decimal
    End Structure

    Public Class mclsSNAME
        Inherits clsCommDB.mclsMasterBase

        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String
        Public mudtSNAME(0) As udtSNAME

        ''' <summary>Adds the SUB codes above 0 of MAIN mintMain (CD, NM) to the caller's table.</summary>
        Public Function fncSNAME_DataTable_Get_NM(ByVal dtbTable As DataTable) As Boolean
            Return fncFill(dtbTable, "SELECT SUB, NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB > 0 ORDER BY SUB", "KAISYA", mintKAISYA, "MAIN", mintMain)
        End Function

        ''' <summary>The name of MAIN mintMain, SUB mlngSub into mstrSname_Name.</summary>
        Public Function fncSname_Check() As Boolean
            Dim dtb As DataTable = fncSelect("SELECT NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", "KAISYA", mintKAISYA, "MAIN", mintMain, "SUB", mlngSub)
            If dtb.Rows.Count = 0 Then Return False
            mstrSname_Name = dtb.Rows(0)("NM").ToString
            Return True
        End Function

        ''' <summary>VALUE1 of the row mudtSNAME(0) names into its mdecVALUE1.</summary>
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim dtb As DataTable = fncSelect("SELECT VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", "KAISYA", .mintKAISYA, "MAIN", .mintMAIN, "SUB", .mlngSUB)
                If dtb.Rows.Count = 0 Then Return False
                .mdecVALUE1 = CDec(dtb.Rows(0)("VALUE1"))
            End With
            Return True
        End Function
    End Class

End Namespace

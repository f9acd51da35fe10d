' Stand-in for the shared staff master class (clsTANTO): the company's staff codes and names of
' table TANTO, and the check of one staff code with its name, password and level.
Namespace clsTANTO

    Public Class mclsTANTO
        Inherits clsCommDB.mclsCodeMaster

        Public mlngCD As Long
        Public mstrTANTO_Name As String
        Public mintPassWord As Integer
        Public mintLevel As Integer

        Public Sub New()
            MyBase.New("TANTO")
        End Sub

        ''' <summary>True when staff mlngCD exists; sets its name, password and level.</summary>
        Public Function fncTANTO_Check() As Boolean
            Dim dtb As DataTable = fncSelect("SELECT NM, PASSWORD, LEVEL FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD", "KAISYA", mintKAISYA, "CD", mlngCD)
            If dtb.Rows.Count = 0 Then Return False
            mstrTANTO_Name = dtb.Rows(0)("NM").ToString
            mintPassWord = CInt(dtb.Rows(0)("PASSWORD"))
            mintLevel = CInt(dtb.Rows(0)("LEVEL"))
            Return True
        End Function
    End Class

End Namespace

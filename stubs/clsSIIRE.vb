' Stand-in for the shared supplier master class (clsSIIRE): the company's codes and names of table SIIRE.
Namespace clsSIIRE

    Public Class mclsSIIRE
        Inherits clsCommDB.mclsCodeMaster

        Public Sub New()
            MyBase.New("SIIRE")
        End Sub
    End Class

End Namespace

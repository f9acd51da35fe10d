' Stand-in for the shared store master class (clsTENPO): the company's codes and names of table TENPO.
Namespace clsTENPO

    Public Class mclsTENPO
        Inherits clsCommDB.mclsCodeMaster

        Public Sub New()
            MyBase.New("TENPO")
        End Sub
    End Class

End Namespace

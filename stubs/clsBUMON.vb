' Stand-in for the shared department master class (clsBUMON): the company's codes and names of table BUMON.
Namespace clsBUMON

    Public Class mclsBUMON
        Inherits clsCommDB.mclsCodeMaster

        Public Sub New()
            MyBase.New("BUMON")
        End Sub
    End Class

End Namespace

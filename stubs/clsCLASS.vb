' Stand-in for the shared class master class (clsCLASS): the company's codes and names of table CLASS.
Namespace clsCLASS

    Public Class mclsCLASS
        Inherits clsCommDB.mclsCodeMaster

        Public Sub New()
            MyBase.New("CLASS")
        End Sub
    End Class

End Namespace

' Stand-in for the shared maker master class (clsMAKER): the company's codes and names of table MAKER.
Namespace clsMAKER

    Public Class mclsMAKER
        Inherits clsCommDB.mclsCodeMaster

        Public Sub New()
            MyBase.New("MAKER")
        End Sub
    End Class

End Namespace

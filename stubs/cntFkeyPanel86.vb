' Stand-in for the maker's function-key bar of the settings screen (cntFkeyPanel86): the same bar
' as cntFkeyPanel.cntFkeyPanel.
Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits cntFkeyPanel.cntFkeyPanel
    End Class

End Namespace

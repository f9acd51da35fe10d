' Stand-in for the maker's header bar of the settings screen (cntHeadPanel86): the same bar as
' cntHaedPanel.cntHeadPanel.
Namespace cntHaedPanel86

    Public Class cntHeadPanel86
        Inherits cntHaedPanel.cntHeadPanel
    End Class

End Namespace

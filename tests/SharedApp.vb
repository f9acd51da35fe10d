Imports System.IO

''' <summary>The one main form the tests of the main run share: staff 1 (no password), all items on.</summary>
Public Class SharedApp
    Implements IDisposable

    Public Sub New()
        App.WriteSettings()
        App.WriteDatabase()
        File.WriteAllText(App.LayoutFile, App.Layout(), App.ShiftJis)
        App.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub
End Class

<CollectionDefinition("Main")>
Public Class MainCollection
    Implements ICollectionFixture(Of SharedApp)
End Class

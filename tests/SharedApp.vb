''' <summary>The one main form the tests of the main run share: staff 1 (no password), all items on.</summary>
Public Class SharedApp
    Inherits AppFixture

    Public Sub New()
        App.WriteSettings()
        App.WriteDatabase()
        App.WriteLayout()
        App.Start()
    End Sub
End Class

''' <summary>A started main form, closed when the tests that share it are done.</summary>
Public MustInherit Class AppFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub
End Class

<CollectionDefinition("Main")>
Public Class MainCollection
    Implements ICollectionFixture(Of SharedApp)
End Class

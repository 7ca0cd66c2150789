''' <summary>Each test starts on fresh rows of the test terminal and closes every form it opened.</summary>
Public MustInherit Class Base
    Implements IDisposable

    Protected Sub New()
        Reiniciar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each abierto As Form In Application.OpenForms.Cast(Of Form).ToList()
            abierto.Close()
        Next
    End Sub
End Class

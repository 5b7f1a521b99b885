Public Class frmSplash

    ' Mono paints a new window only after its map event is handled, and the caller sleeps
    ' without handling events, so they are handled here before the one Refresh it makes.
    Public Overrides Sub Refresh()
        Application.DoEvents()
        MyBase.Refresh()
    End Sub

End Class

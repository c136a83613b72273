''' <summary>
''' User-control base class whose connection-state hook does nothing unless a derived control
''' overrides it.
''' </summary>
Public Class BaseControl
    Inherits UserControl

    Protected Friend Overridable Sub SetConnection(ByVal IsOnline As Boolean)

    End Sub
End Class

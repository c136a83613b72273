''' <summary>
''' The form that the popup dialogs derive from.
''' </summary>
Public Class Popup_Base
    Inherits Form
End Class

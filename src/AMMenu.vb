''' <summary>
''' Declares no members of its own; everything comes from AMMenuBase.
''' </summary>
Public Class AMMenu
    Inherits AMMenuBase

End Class

''' <summary>
''' Window type the tests find among open forms to read a feeder listing.
''' </summary>
Public Class Form_Text

End Class

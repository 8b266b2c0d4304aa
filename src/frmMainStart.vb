''' <summary>
''' Sealed class whose body declares no fields, methods or events.
''' </summary>
Public NotInheritable Class frmMainStart

End Class

''' <summary>
''' An empty class declaration: MapForm defines no fields, methods or event handlers.
''' </summary>
Public Class MapForm
End Class

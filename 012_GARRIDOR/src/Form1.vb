''' <summary>
''' Declares the public class Form1, which defines no fields, methods or handlers.
''' </summary>
Public Class Form1

End Class

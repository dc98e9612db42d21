''' <summary>
''' Declares the class licence, with no fields, members or event handlers.
''' </summary>
Public Class licence

End Class

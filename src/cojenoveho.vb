''' <summary>
''' Declares the class cojenoveho, with no fields, members or event handlers.
''' </summary>
Public Class cojenoveho

End Class

''' <summary>
''' Declares the class vytvarimNovy, with no fields, members or event handlers.
''' </summary>
Public Class vytvarimNovy

End Class

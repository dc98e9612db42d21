''' <summary>
''' Declares the class prehledLiquidu, with no fields, members or event handlers.
''' </summary>
Public Class prehledLiquidu

End Class

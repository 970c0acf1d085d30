''' <summary>
''' Declares the class with an empty body, adding no handlers or logic.
''' </summary>
Public Class frmPomoc

End Class

''' <summary>
''' The class body is empty, so it holds no fields, methods or event handlers.
''' </summary>
Public Class FrmConcentraEspec_Gen

End Class

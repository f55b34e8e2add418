''' <summary>
''' Declares the class with an empty body, adding no behaviour here.
''' </summary>
Public Class frmTempSettings

End Class

''' <summary>
''' Declares Wiki with an empty body; the window tests reach its WebBrowser1 control.
''' </summary>
Public Class Wiki

End Class

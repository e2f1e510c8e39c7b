''' <summary>
''' Shows a report's HTML, set by the caller on WebBrowser1.DocumentText.
''' </summary>
Public Class ShowHTMLRpt
End Class

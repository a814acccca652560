''' <summary>
''' A dialog; the tests read its Label1 and close it with its Close button.
''' </summary>
Public Class donate
End Class

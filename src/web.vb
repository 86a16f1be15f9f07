''' <summary>
''' A form with no code here; Abb hosts it as a child.
''' </summary>
Public Class web

End Class

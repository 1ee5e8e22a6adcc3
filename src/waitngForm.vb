''' <summary>
''' Declares the waitngForm class with an empty body and no members.
''' </summary>
Public Class waitngForm

End Class

''' <summary>Only the type of a field of TermComsMain; nothing opens it.</summary>
Public Class SetPots
    Inherits System.Windows.Forms.Form
End Class

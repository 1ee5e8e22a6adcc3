''' <summary>
''' The time since the last key or mouse input to this program, seen by a message filter that every
''' message of the program's loop passes.
''' </summary>
Public Class cIdleTime
    Implements IMessageFilter

    Private lastInput As DateTime = DateTime.Now

    Public Sub New()
        Application.AddMessageFilter(Me)
    End Sub

    Public Function GetInactiveTime() As TimeSpan
        Return DateTime.Now - lastInput
    End Function

    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' WM_KEYFIRST to WM_KEYLAST and WM_MOUSEFIRST to WM_MOUSELAST.
        If (m.Msg >= &H100 AndAlso m.Msg <= &H109) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E) Then lastInput = DateTime.Now
        Return False
    End Function
End Class

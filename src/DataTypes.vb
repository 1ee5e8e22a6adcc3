''' <summary>
''' Plain data holders with public fields and no behavior: two Long values and six strings per
''' record.
''' </summary>
Public Class LidInfo
    Public lid As Long
    Public org As String
    Public grp As String
    Public ven As String
    Public cid As Long
    Public acc As String
    Public pin As String
    Public typ As String
End Class

''' <summary>
''' A separate type with the same fields as LidInfo, so values must be copied field by field between
''' them.
''' </summary>
Public Class LidInfoTemp
    Public lid As Long
    Public org As String
    Public grp As String
    Public ven As String
    Public cid As Long
    Public acc As String
    Public pin As String
    Public typ As String
End Class

' Stand-in for the Softgroup NetResize component, which can't be had here. It offers only the
' members that TermComsMain uses, checks no licence and resizes nothing.
Namespace Global.Softgroup.NetResize

    Public Class NetResize
        Inherits System.ComponentModel.Component

        Public Property MinimumSize As System.Drawing.Size
    End Class

    Public NotInheritable Class License
        Public Shared Property LicenseName As String
        Public Shared Property LicenseUser As String
        Public Shared Property LicenseKey As String
    End Class

End Namespace

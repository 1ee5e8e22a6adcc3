' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment, which Mono's
' System.Deployment.dll does not hold. The program here is never network deployed.
Namespace Global.System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment
        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application is not installed.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Global.System.Version
            Get
                ' This stub gives Nothing, whereas the framework gives the deployed version.
                Return Nothing
            End Get
        End Property
    End Class

    Public Class InvalidDeploymentException
        Inherits Global.System.SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace

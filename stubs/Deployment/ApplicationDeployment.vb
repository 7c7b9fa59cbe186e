' Stand-in for System.Deployment (ClickOnce), which can't be had here: Mono's own copy is an empty
' shell. It is delay-signed with the framework's public key so that it loads in place of that copy.
' The program is never network-deployed here, so CurrentDeployment fails as ClickOnce's does then.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Throw New InvalidOperationException("The application is not network-deployed.")
        End Function

        Public Function Update() As Boolean
            Throw New InvalidOperationException("The application is not network-deployed.")
        End Function

    End Class

    Public Class UpdateCheckInfo
        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
    End Class

    Public Class DeploymentException
        Inherits SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class DeploymentDownloadException
        Inherits DeploymentException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class InvalidDeploymentException
        Inherits DeploymentException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace

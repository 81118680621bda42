' Stand-in for System.Deployment.Application (ClickOnce). Mono's System.Deployment has no
' ApplicationDeployment, so the update check died with TypeLoadException. This program is never
' installed through ClickOnce here, so the stand-in always reports that it is not network-deployed.
' It holds only the members the program calls.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Throw New InvalidDeploymentException("Application identity is not set.")
        End Function

        Public Function Update() As Boolean
            Throw New InvalidDeploymentException("Application identity is not set.")
        End Function
    End Class

    Public Class UpdateCheckInfo
        Private Sub New()
        End Sub

        Public ReadOnly Property UpdateAvailable() As Boolean
        Public ReadOnly Property IsUpdateRequired() As Boolean
        Public ReadOnly Property MinimumRequiredVersion() As Version
    End Class

    Public Class DeploymentException
        Inherits SystemException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class DeploymentDownloadException
        Inherits DeploymentException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class InvalidDeploymentException
        Inherits DeploymentException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class
End Namespace

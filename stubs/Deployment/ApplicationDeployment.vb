' Stand-in for System.Deployment.Application (ClickOnce). Mono's System.Deployment has no
' ApplicationDeployment, so the update check died with TypeLoadException. ClickOnce can't be had
' here: this works from a local update folder instead, named by the environment variable
' CLICKONCE_UPDATE_FOLDER (unset: the program is not network-deployed). The folder holds what a
' publish would:
'   version.txt  the published version on its first line, the minimum required version on its second
'   files/       the program's files, which Update copies over the program's folder
' The installed version is the one Update last recorded (installed-version.txt in the program's
' folder), else that of the program asking. Only the members the program calls.

Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace System.Deployment.Application

    Public Class ApplicationDeployment
        Private Shared ReadOnly InstalledRecord As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "installed-version.txt")
        Private ReadOnly folder As String
        Private ReadOnly program As Assembly

        Private Sub New(folder As String, program As Assembly)
            Me.folder = folder
            Me.program = program
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return Environment.GetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER") <> ""
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            <MethodImpl(MethodImplOptions.NoInlining)>
            Get
                Return New ApplicationDeployment(Environment.GetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER"), Assembly.GetCallingAssembly())
            End Get
        End Property

        ''' <summary>Compares the published versions in the update folder with the installed one.</summary>
        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Dim versions = Published()
            Dim installed = If(File.Exists(InstalledRecord), New Version(File.ReadAllText(InstalledRecord)), program.GetName().Version)
            Return New UpdateCheckInfo(versions(0) > installed, versions(1) > installed, versions(1))
        End Function

        ''' <summary>Copies the published files over the program's folder and records their version.</summary>
        Public Function Update() As Boolean
            Dim versions = Published()
            Try
                FileIO.FileSystem.CopyDirectory(Path.Combine(folder, "files"), AppDomain.CurrentDomain.BaseDirectory, True)
            Catch ex As IOException
                Throw New DeploymentDownloadException(ex.Message)
            End Try
            File.WriteAllText(InstalledRecord, versions(0).ToString())
            Return True
        End Function

        ''' <summary>The published and the minimum required version, from version.txt.</summary>
        Private Function Published() As Version()
            Try
                Dim lines = File.ReadAllLines(Path.Combine(folder, "version.txt"))
                Return {New Version(lines(0)), New Version(lines(1))}
            Catch ex As IOException
                Throw New DeploymentDownloadException(ex.Message)
            End Try
        End Function
    End Class

    Public Class UpdateCheckInfo
        Friend Sub New(updateAvailable As Boolean, isUpdateRequired As Boolean, minimumRequiredVersion As Version)
            Me.UpdateAvailable = updateAvailable
            Me.IsUpdateRequired = isUpdateRequired
            Me.MinimumRequiredVersion = minimumRequiredVersion
        End Sub

        Public ReadOnly Property UpdateAvailable() As Boolean
        Public ReadOnly Property IsUpdateRequired() As Boolean
        Public ReadOnly Property MinimumRequiredVersion() As Version
    End Class

    Public Class DeploymentDownloadException
        Inherits SystemException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class
End Namespace

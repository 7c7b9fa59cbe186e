' Stand-in for System.Deployment (ClickOnce), which can't be had here: Mono's own copy is an empty
' shell. It is delay-signed with the framework's public key so that it loads in place of that copy.
' When the environment variable CLICKONCE_UPDATE_FOLDER names a folder, the program plays a copy
' network-deployed from that folder: the folder's version.txt is its deployment manifest, a plain
' text file of lines "version=<published version>" and, optionally, "minimum=<minimum required
' version>". The running version is the version of the program's assembly that asks. Update()
' installs nothing. Without the variable the program is not network-deployed, as a copied install.

Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Private ReadOnly folder As String
        Private ReadOnly running As Version

        Private Sub New(folder As String, running As Version)
            Me.folder = folder
            Me.running = running
        End Sub

        Private Shared ReadOnly Property UpdateFolder As String
            Get
                Return Environment.GetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER")
            End Get
        End Property

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return Not String.IsNullOrEmpty(UpdateFolder)
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
            Get
                If Not IsNetworkDeployed Then Throw New InvalidDeploymentException("Application identity is not set.")
                Return New ApplicationDeployment(UpdateFolder, Reflection.Assembly.GetCallingAssembly().GetName().Version)
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version
            Get
                Return running
            End Get
        End Property

        Public ReadOnly Property UpdateLocation As Uri
            Get
                Return New Uri(IO.Path.Combine(folder, "version.txt"))
            End Get
        End Property

        ''' <summary>Reads the published version and the minimum required version (Nothing if none) from the folder.</summary>
        Private Function ReadManifest(ByRef minimum As Version) As Version
            Dim lines As String()
            Try
                lines = IO.File.ReadAllLines(UpdateLocation.LocalPath)
            Catch ex As IO.IOException
                Throw New DeploymentDownloadException("Downloading " & UpdateLocation.ToString() & " did not succeed.", ex)
            Catch ex As UnauthorizedAccessException
                Throw New DeploymentDownloadException("Downloading " & UpdateLocation.ToString() & " did not succeed.", ex)
            End Try
            Dim published As Version = Nothing
            For Each line As String In lines
                Dim parts As String() = line.Split("="c)
                If parts.Length <> 2 Then Continue For
                Select Case parts(0).Trim().ToLowerInvariant()
                    Case "version" : published = Version.Parse(parts(1).Trim())
                    Case "minimum" : minimum = Version.Parse(parts(1).Trim())
                End Select
            Next
            If published Is Nothing Then Throw New InvalidDeploymentException(UpdateLocation.ToString() & " names no version.")
            Return published
        End Function

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Dim minimum As Version = Nothing
            Dim published As Version = ReadManifest(minimum)
            Return New UpdateCheckInfo(published > running, minimum IsNot Nothing AndAlso minimum > running, minimum, published)
        End Function

        Public Function Update() As Boolean
            ReadManifest(Nothing)
            Return True
        End Function

    End Class

    Public Class UpdateCheckInfo

        Friend Sub New(updateAvailable As Boolean, isUpdateRequired As Boolean, minimumRequiredVersion As Version, availableVersion As Version)
            Me.UpdateAvailable = updateAvailable
            Me.IsUpdateRequired = isUpdateRequired
            Me.MinimumRequiredVersion = minimumRequiredVersion
            Me.AvailableVersion = availableVersion
        End Sub

        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
        Public ReadOnly Property AvailableVersion As Version
    End Class

    Public Class DeploymentException
        Inherits SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class DeploymentDownloadException
        Inherits DeploymentException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class InvalidDeploymentException
        Inherits DeploymentException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace

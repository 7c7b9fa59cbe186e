Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

            ' The base call shows the splash screen using this value, so it must be set first.
            ' 3000 ms keeps the splash screen up for at least three seconds.
            My.Application.MinimumSplashScreenDisplayTime = 3000
            Return MyBase.OnInitialize(commandLineArgs)

        End Function

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown

            CleanUpProgram()

        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim DatabaseVersion As String

            '##########################################################################
            '#####  DO NOT INITIALIZE THE SPLASHSCREEN MANUALLY (IN PARTICULAR,    #####
            '#####  DO NOT USE THE SPLASHSCREEN.SHOW MODULE) ON STARTUP, AS IT     #####
            '#####  WILL NOT BE DISPLAYED PROPERLY WITH DUAL MONITORS (IN PARTICU- #####
            '#####  LAR, IF THE TWO MONITORS HAVE DIFFERENT RESOLUTIONS).          #####
            '##########################################################################

            InitializeSystem()

            If Not ConnectDatabase() Then

                ' Hide the splash screen before cancelling, or it stays on screen after start-up
                ' stops.
                MyBase.HideSplashScreen()
                e.Cancel = True
                Exit Sub

            End If

            '##################################################################################################
            '#####  CHECK THE COMPATIBILITY BETWEEN THE DATABASE AND THE CURRENT PROGRAM VERSION        #######
            '#####  ONLY ALLOW THE PROGRAM TO CONTINUE IF THE DATABASE VERSION CORRESPONDS TO THE      #######
            '#####  PROGRAM VERSION.                                                                   #######
            '##################################################################################################

            DatabaseVersion = Trim(GetSystemValue("DatabaseVersion"))

            ' Val gives 0 for an empty or non-numeric value, so a missing version is rejected.
            ' CInt rounds, so "1.4" passes but "1.6" becomes 2 and fails.
            If CInt(Val(DatabaseVersion)) <> UseDBVersion Then

                MsgBox("The program cannot continue due to an incompatible database. The current database version is '" & DatabaseVersion &
                       "'. The application version is '" & CStr(UseDBVersion) & "'.", vbCritical, "ElneTec")
                General.CleanUpProgram()
                MyBase.HideSplashScreen()
                e.Cancel = True
                Exit Sub


            End If

            ' Settings load only after the version check passes.
            LoadDatabaseSettings()

        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

            MyBase.MainForm.Activate()

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' The program keeps running after the error is reported instead of closing.
            e.ExitApplication = False

            General.GeneralError("Unhandled Exception", e.Exception)

        End Sub

    End Class
End Namespace

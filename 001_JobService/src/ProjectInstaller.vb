' Registers a Windows service named AMJobEngine that starts automatically, and chooses its run-as
' account while the installer object is being constructed. The constructor probes the service
' through a ServiceController. When that probe throws, it shows Form_setupservice: on OK the
' service runs as the entered domain user, and otherwise it falls back to LocalSystem. The form
' fills a shared Class_installvalues instance, and the constructor reads that instance after the
' dialog closes.
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.ServiceProcess

<RunInstaller(True)> Public Class ProjectInstaller
    Inherits Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Private svcInstaller As ServiceInstaller
    Private processInstaller As ServiceProcessInstaller

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Public Sub New()
        MyBase.New()

        'Instantiate installers for process and services.
        processInstaller = New ServiceProcessInstaller
        svcInstaller = New ServiceInstaller

        'Set the privileges
        Dim installvalues As Class_installvalues = New Class_installvalues()
        Dim installform As New Form_setupservice()
        installform.installvalues = installvalues

        Dim serviceinstalled As Boolean = False

        'If service is already installed, don't prompt for creds.
        Try
            ' Reading Status and ServiceType forces a lookup of the service; the values are
            ' discarded, and only whether the lookup throws matters.
            Using ctl As ServiceController = New ServiceController("AMJobEngine")
                Dim status As ServiceControllerStatus = ctl.Status
                Dim st As ServiceType = ctl.ServiceType
            End Using
        Catch ex As Exception
            ' Any exception here, including the service not existing, selects the prompting path,
            ' while a successful lookup skips the dialog and uses LocalSystem.
            serviceinstalled = True
        End Try

        If serviceinstalled Then
            If installform.ShowDialog = Windows.Forms.DialogResult.OK Then
                processInstaller.Username = installvalues.domain & "\" & installvalues.username
                processInstaller.Password = installvalues.password
                processInstaller.Account = ServiceAccount.User
            Else
                MessageBox.Show("WARNING: Service setup cancled, using defaults.")
                processInstaller.Account = ServiceAccount.LocalSystem
            End If
        Else
            processInstaller.Account = ServiceAccount.LocalSystem
        End If

        installform.Dispose()

        svcInstaller.StartType = ServiceStartMode.Automatic

        svcInstaller.ServiceName = "AMJobEngine"

        'Add both the service and the process installers.
        Me.Installers.Add(svcInstaller)
        Me.Installers.Add(processInstaller)
    End Sub

End Class

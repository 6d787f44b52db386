Imports System.ComponentModel
Imports System.Configuration.Install

''' <summary>
''' RunInstaller(True) lets InstallUtil find this class; without it the service is never registered.
''' </summary>
<System.ComponentModel.RunInstaller(True)> Public Class ProjectInstaller
    Inherits System.Configuration.Install.Installer

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OfflineReportsServiceInstaller = New System.ServiceProcess.ServiceProcessInstaller()
        Me.OfflineReportsServices = New System.ServiceProcess.ServiceInstaller()
        '
        'OfflineReportsServiceInstaller
        '
        Me.OfflineReportsServiceInstaller.Password = Nothing
        Me.OfflineReportsServiceInstaller.Username = Nothing
        '
        'OfflineReportsServices
        '
        Me.OfflineReportsServices.Description = "CUBE Reports Generator for Reports Polled from the Web Application"
        Me.OfflineReportsServices.DisplayName = "CUBE Offline Reports"
        Me.OfflineReportsServices.ServiceName = "CUBEOfflineReports"
        Me.OfflineReportsServices.StartType = System.ServiceProcess.ServiceStartMode.Automatic
        '
        'ProjectInstaller
        '
        Me.Installers.AddRange(New System.Configuration.Install.Installer() {Me.OfflineReportsServiceInstaller, Me.OfflineReportsServices})

    End Sub
    ''' <summary>
    ''' Username and Password are left Nothing, so installing prompts for the account the service
    ''' runs under.
    ''' </summary>
    Friend WithEvents OfflineReportsServiceInstaller As System.ServiceProcess.ServiceProcessInstaller
    Friend WithEvents OfflineReportsServices As System.ServiceProcess.ServiceInstaller

End Class

' Windows service that runs reports once at start and then again each time a repeating timer
' elapses. OnStart calls RunReports, then CrankTimer builds the timer and starts it. Each Elapsed
' handler stops the timer, clears last month's region files on the 3rd, runs the reports and
' restarts the timer. The timer field tCheck is the shared state, and failures at each stage are
' caught and passed as timestamped text to a new Info.
Imports System.IO, System.Text
Imports System.ServiceProcess
Imports System.Timers
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Threading
Imports Microsoft.ApplicationBlocks

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    <MTAThread()> _
    Public Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase
        ' ServiceBase.Run blocks and hands control to the service control manager, which then
        ' calls OnStart and OnStop.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New OfflineReports}
        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub
    Dim CUBEWeb As Boolean = False
    '<summary>
    '    Required method for Designer support - do not modify
    '    the contents of this method with the code editor.
    '</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'OfflineReports
        '
        Me.ServiceName = "Service1"
    End Sub
    Dim WithEvents tCheck As System.Timers.Timer
    Dim m_streams As IList(Of IO.Stream)
    Dim filename As String

    Public Sub CrankTimer()
        Try
            ' The timer is created only once; later calls keep the existing instance and its
            ' interval.
            If tCheck Is Nothing Then
                tCheck = New System.Timers.Timer
                tCheck.AutoReset = True
                ' The setting is in minutes, so a value of 5 gives 5 * 60000 = 300000 ms.
                tCheck.Interval = ConSettings.ServiceTimerInterval * 60000
            End If
        Catch ex As Exception
            Dim information As Info = New Info(Now.ToString + "  Timer Initilaization Failure " + ex.Message + ex.StackTrace)
        End Try
    End Sub
    Protected Overrides Sub OnStart(ByVal args() As String)
        Dim info As Info = New Info(Now.ToString + "Cube Offline reports started ")
        ' This first run happens before the timer exists, so the first tick comes one full
        ' interval after it finishes.
        RunReports()
        Try
            CrankTimer()
            ' If CrankTimer failed, tCheck is still Nothing here, and the resulting exception is
            ' caught below.
            tCheck.Enabled = True
            tCheck.Start()
        Catch ex As Exception
            Dim information As Info = New Info(Now.ToString + "  onStart Sub Routine Failure " + ex.Message + ex.StackTrace)
        End Try

    End Sub

    Protected Overrides Sub OnStop()
        Try
            tCheck.Enabled = False
            tCheck.Stop()
        Catch ex As Exception
            Dim information As Info = New Info(Now.ToString + "  onStop Sub Routine Failure " + ex.Message + ex.StackTrace)
        End Try
    End Sub

    Protected Sub tCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCheck.Elapsed
        Try
            Try
                ' AutoReset is True, so stopping first keeps a report run longer than the interval
                ' from being overlapped by another Elapsed event.
                tCheck.Enabled = False
                tCheck.Stop()
                'Deleting redundant reports which tend reach the disk space limit issue.
                'On the 3rd of each month, delete individual region reports of previous month to give better user experience

                Try
                    If Now.Day = 3 Then
                        If System.IO.Directory.Exists(ConSettings.OffineExcelPath) Then
                            ' Year and month both come from the previous month, so in January the
                            ' year rolls back too. The month is not zero-padded, so February of
                            ' year Y gives "_Y2_".
                            Dim pattern As String = "_" & (Now.AddMonths(-1)).Year & (Now.AddMonths(-1)).Month & "_"
                            ' The wildcard makes Kill delete every file in the folder whose name
                            ' contains the pattern.
                            Microsoft.VisualBasic.Kill(ConSettings.OffineExcelPath & "\*" & pattern & "*.*")
                        End If
                    End If
                Catch ex As Exception
                    Dim info As Info = New Info(Now.ToString + " Redundant report deletion Error " + ex.Message + ex.StackTrace)
                End Try

                RunReports()
            Catch ex As Exception
                Dim information As Info = New Info(Now.ToString + "  Tick Routine Failure " + ex.Message + ex.StackTrace)
            End Try
        Finally
            ' Runs whether the tick succeeded or failed, so a failed run still starts the timer again.
            tCheck.Enabled = True
            tCheck.Start()
            ' This forces a collection after every tick, whether or not the reports succeeded.
            GC.Collect()
        End Try
    End Sub


End Class

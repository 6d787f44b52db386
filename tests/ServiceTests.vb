' The service is exercised through HostedService, a subclass that exposes OnStart, OnStop and the
' timer's tick handler, and reads the private _tCheck timer by reflection. The tests check that a
' report due at start or at a tick is sent, that the timer is enabled after each start or tick,
' including a tick whose run fails, and that StopService disables it.
Imports System.Data.SqlClient
Imports System.Reflection
Imports CUBEOfflineReports

''' <summary>The service as mono-service runs it: OnStart, the timer's tick and OnStop.</summary>
Public Class HostedService
    Inherits OfflineReports

    Public Sub Start()
        OnStart(New String() {})
    End Sub

    Public Sub StopService()
        OnStop()
    End Sub

    Public Sub Tick()
        tCheck_Tick(Nothing, EventArgs.Empty)
    End Sub

    Public ReadOnly Property Timer As Timers.Timer
        Get
            ' The field is looked up on OfflineReports itself, because private fields of a base
            ' type are not returned through the subclass's type.
            Return DirectCast(GetType(OfflineReports).GetField("_tCheck", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Me), Timers.Timer)
        End Get
    End Property

End Class

<Collection("stand-in")>
Public Class ServiceTests
    Inherits ReportTestBase

    Public Sub New(ByVal standIn As StandIn)
        MyBase.New(standIn)
    End Sub

    <Fact>
    Public Sub StartRunsTheDueReportsAndSetsTheTimerFromTimerInterval()
        Dim id As Integer = AddReport("Error Log", 1)
        AddError(1, "disk full")
        Using service As New HostedService
            service.Start()
            ' The interval is in milliseconds: 15 minutes × 60000 ms.
            Assert.Equal(15 * 60000.0, service.Timer.Interval)
            Assert.True(service.Timer.Enabled)
            service.StopService()
            Assert.False(service.Timer.Enabled)
        End Using
        AssertSent(id)
    End Sub

    <Fact>
    Public Sub TickRunsTheDueReportsAndStartsTheTimerAgain()
        Using service As New HostedService
            service.CrankTimer()
            Dim id As Integer = AddReport("Error Log", 1)
            service.Tick()
            AssertSent(id)
            Assert.True(service.Timer.Enabled)
            service.StopService()
        End Using
    End Sub

    <Fact>
    Public Sub ATickWhoseRunFailsStartsTheTimerAgain()
        Using service As New HostedService
            ' Connection values are loaded before Ccnn is cleared, so the tick's run fails on the
            ' missing connection string.
            ConSettings.GetConnectionValues()
            service.CrankTimer()
            ConSettings.Ccnn = Nothing
            Try
                ' The tick must not throw. The Finally only restores the connection string for
                ' later tests.
                service.Tick()
            Finally
                ConSettings.Ccnn = StandIn.Cube
            End Try
            Assert.True(service.Timer.Enabled)
            service.StopService()
        End Using
    End Sub

End Class

Imports System.Reflection
Imports System.ServiceProcess
Imports QueueManager.Service
Imports Xunit

Public Class QueueServiceTests

    Private Const SupportTempQueue As String = "00000000-0000-0000-0000-0000000000c2"

    ''' <summary>A service whose timer is stopped, so that the test runs its passes.</summary>
    Private Shared Function NewService() As QueueService
        Dim service As New QueueService()
        StopTimer(service)
        Return service
    End Function

    Private Shared Sub StopTimer(service As QueueService)
        ' The timer is read through reflection because it is not public; stopping it keeps its own
        ' Elapsed events from running passes, so the only passes are the ones the test starts
        ' through Tick.
        CType(GetType(QueueService).GetProperty("_objTimer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(service), Timers.Timer).Stop()
    End Sub

    Private Shared Sub Tick(service As QueueService)
        ' This calls the Elapsed handler directly with a Nothing sender and Nothing arguments,
        ' which runs exactly one pass.
        GetType(QueueService).GetMethod("_objTimer_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(service, New Object() {Nothing, Nothing})
        ' Stopping the timer again afterwards keeps it off, whatever state the pass left it in.
        StopTimer(service)
    End Sub

    <Fact>
    Public Sub TheServiceLogsThatItStarted()
        Using workspace As New Workspace(), service As QueueService = NewService()
            ' OnStart is not public, so it is invoked through reflection with an empty argument
            ' array; the timer is stopped straight after it.
            GetType(QueueService).GetMethod("OnStart", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(service, New Object() {New String() {}})
            StopTimer(service)

            ' ToString(4) puts all four version parts into the text that is expected in the log.
            Assert.Contains("CRM Queue Manager " & GetType(QueueService).Assembly.GetName().Version.ToString(4) & " started.", workspace.Log())
        End Using
    End Sub

    <Fact>
    Public Sub ATickRunsTheQueuesWhoseIntervalHasPassedAndTheTempQueuesHourly()
        Using workspace As New Workspace(), service As QueueService = NewService()
            Tick(service)

            Assert.Equal(1, workspace.Runs("Support"))
            Assert.Equal(1, workspace.Runs("Sales"))
            Assert.Null(workspace.QueueOf("108"))

            ' Support's 30 seconds have passed, Sales' hour has not; the temp queues ran within the hour.
            Dim lastRun = CType(GetType(QueueService).GetField("_objLastRun", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(service), Dictionary(Of String, DateTime))
            ' The dictionary is the service's own instance, so this write takes effect: 31 seconds
            ' back is past Support's 30-second interval, and the next tick reads Support again.
            lastRun("Support") = Now.AddSeconds(-31)
            ' Item 202 is moved into the Support temp queue with an entry time 50 hours ago.
            workspace.Enqueue("202", SupportTempQueue, 50)
            Tick(service)

            Assert.Equal(2, workspace.Runs("Support"))
            Assert.Equal(1, workspace.Runs("Sales"))
            ' The second tick is expected to leave e-mail 102 in the Support temp queue.
            Assert.Equal(SupportTempQueue, workspace.QueueOf("102"))
        End Using
    End Sub

    <Fact>
    Public Sub TheInstallerRegistersTheServiceUnderItsOwnName()
        ' ProjectInstaller is looked up by its full name in the service's assembly and created
        ' through Activator.
        Using installer = CType(Activator.CreateInstance(GetType(QueueService).Assembly.GetType("QueueManager.Service.ProjectInstaller")), Configuration.Install.Installer),
              service As QueueService = NewService()
            Dim account As ServiceProcessInstaller = installer.Installers.OfType(Of ServiceProcessInstaller)().Single()
            Dim serviceInstaller As ServiceInstaller = installer.Installers.OfType(Of ServiceInstaller)().Single()

            Assert.Equal(ServiceAccount.LocalSystem, account.Account)
            ' The installer's name must equal the ServiceName that the service itself reports.
            Assert.Equal(service.ServiceName, serviceInstaller.ServiceName)
            Assert.Equal(ServiceStartMode.Automatic, serviceInstaller.StartType)
        End Using
    End Sub

End Class

' Runs a queue monitor either once from the console or repeatedly as a Windows service. In
' interactive mode, Main reads the "queues" configuration section and calls ProcessQueue then
' ProcessTempQueue once for each configured queue, or opens a settings dialog when "-settings" is
' passed. As a service, a one-shot ten-second timer drives the work: each tick processes every
' queue whose own interval has passed, processes temp queues about hourly, then restarts the
' timer. Fields holding last-run times carry state from one tick to the next.
Imports System.Configuration
Imports QueueManager.Helper

Namespace QueueManager.Service
Public Class QueueService
    Inherits System.ServiceProcess.ServiceBase

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' AutoReset is turned off in the constructor, so each tick must restart the timer, and ticks
    ''' never overlap.
    ''' </summary>
    Private WithEvents _objTimer As New System.Timers.Timer
    Private _objSettings As Config.QueueSection
    Private _objMonitor As New QueueMonitor
    ''' <summary>
    ''' Starting at MinValue makes the elapsed hours huge, so the first tick always processes the
    ''' temp queues.
    ''' </summary>
    Private _objLastTempQueueRun As DateTime = Date.MinValue
    ''' <summary>
    ''' Keyed by queue name. A queue with no entry is processed on its first tick without waiting.
    ''' Queues sharing a name share one entry.
    ''' </summary>
    Private _objLastRun As New Generic.Dictionary(Of String, DateTime)

    'Service overrides dispose to clean up the component list.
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

    ' The main entry point for the process
    <System.Diagnostics.DebuggerNonUserCode()> _
    <MTAThread()> _
    Shared Sub Main(ByVal args() As String)
        If Environment.UserInteractive Then

            LogHelper.Output("CRM Queue Manager Service version " & My.Application.Info.Version.ToString, False)
            LogHelper.Output("", False)
            If My.Application.CommandLineArgs.Contains("-settings") Then
                LogHelper.Output("Launching settings dialog...", False)
                Dim objSettings As New Settings
                objSettings.ShowDialog()
                Exit Sub
            End If
            Dim settings As Config.QueueSection
            Try
                settings = ConfigurationManager.GetSection("queues")
                ' GetSection returns Nothing when the section is absent. Throwing here sends that
                ' case down the same log-and-exit path as a malformed section.
                If settings Is Nothing Then Throw New ConfigurationErrorsException("The configuration file has no queues section.")
            Catch ex As Exception
                LogHelper.Log("Configuration error.", ex, LogHelper.LogType.Error)
                Exit Sub
            End Try
            Dim objMonitor As New QueueMonitor
            LogHelper.Output("Processing queues")
            For Each q As Config.QueueSetting In settings.Queues
                objMonitor.ProcessQueue(q)
                objMonitor.ProcessTempQueue(q)
            Next
            LogHelper.Output("", False)
            LogHelper.Output("Finished.")
        Else
            Dim ServicesToRun() As System.ServiceProcess.ServiceBase

            ServicesToRun = New System.ServiceProcess.ServiceBase() {New QueueService}

            System.ServiceProcess.ServiceBase.Run(ServicesToRun)
        End If

    End Sub

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'QueueService
        '
        Me.AutoLog = False
        Me.CanPauseAndContinue = True
        Me.CanShutdown = True
        Me.ServiceName = "CRMQueueService"

    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Settings are read only here, so configuration edits take effect after the service
        ' restarts.
        _objSettings = ConfigurationManager.GetSection("queues")
        _objTimer.Interval = 10000 '10 seconds
        _objTimer.AutoReset = False
        _objTimer.Start()
    End Sub


    Private Sub _objTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles _objTimer.Elapsed
        _objTimer.Stop()
        For Each objQueue As Config.QueueSetting In _objSettings.Queues
            If _objLastRun.ContainsKey(objQueue.Name) Then
                ' Example: with Interval 60 and a last run 55 seconds ago, the queue is skipped.
                ' It runs on the first tick after more than 60 seconds.
                If Now.Subtract(_objLastRun.Item(objQueue.Name)).TotalSeconds > objQueue.Interval Then
                    _objMonitor.ProcessQueue(objQueue)
                    _objLastRun.Item(objQueue.Name) = Now
                End If
            Else
                _objMonitor.ProcessQueue(objQueue)
                _objLastRun.Add(objQueue.Name, Now)
            End If

        Next
        If Now.Subtract(_objLastTempQueueRun).TotalHours > 1 Then
            For Each objQueue As Config.QueueSetting In _objSettings.Queues
                _objMonitor.ProcessTempQueue(objQueue)
            Next
            _objLastTempQueueRun = Now
        End If
        ' The timer restarts only after processing, so the next tick comes ten seconds after this
        ' one finishes.
        _objTimer.Start()
    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)
        LogHelper.Log(String.Format("CRM Queue Manager {0} started.", My.Application.Info.Version.ToString(4)), Nothing, LogHelper.LogType.Information)
        _objTimer.Start()
    End Sub

    Protected Overrides Sub OnStop()
    End Sub

End Class
End Namespace

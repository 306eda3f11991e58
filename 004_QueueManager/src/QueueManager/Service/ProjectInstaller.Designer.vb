Namespace QueueManager.Service
Partial Class ProjectInstaller
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'ProjectInstaller
        '
    End Sub
End Class
End Namespace

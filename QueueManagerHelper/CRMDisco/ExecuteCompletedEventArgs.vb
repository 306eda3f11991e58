' Carries the outcome of an asynchronous Execute call on the discovery service, and exposes its
' single returned object as a Response.
Namespace QueueManager.Helper.CRMDisco

    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class ExecuteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Response
            Get
                ' Throws if the call failed or was cancelled, so reading Result never returns a
                ' partial value.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Response)
            End Get
        End Property

    End Class

End Namespace

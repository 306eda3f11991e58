Imports System.IO
Imports System.Xml.Linq

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temp folder with a copy of the example organization; it is the current directory while a test
''' runs, so the relative paths of App.config point into it.
''' </summary>
Public NotInheritable Class Workspace
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "queuemanager-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _previousDirectory As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example-organization.xml"), Path.Combine(Folder, "organization.xml"))
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(Folder, "eventlog"))
        Environment.CurrentDirectory = Folder
    End Sub

    Public Function Log() As String
        Dim file As String = Path.Combine(Folder, "queuemanager.log")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    ''' <summary>How often the log says that a queue was read.</summary>
    Public Function Runs(queueName As String) As Integer
        Return Log().Split(New String() {"Querying queue '" & queueName & "'"}, StringSplitOptions.None).Length - 1
    End Function

    ''' <summary>The queue that holds an e-mail, or Nothing.</summary>
    Public Function QueueOf(emailId As String) As String
        Return (From item In XDocument.Load(Path.Combine(Folder, "organization.xml")).Root.Elements("record")
                Where item.@entity = "queueitem" AndAlso Value(item, "objectid").EndsWith(emailId)
                Select Value(item, "queueid")).FirstOrDefault()
    End Function

    ''' <summary>Puts an e-mail's queue item into a queue, entered the given hours ago.</summary>
    Public Sub Enqueue(itemId As String, queueId As String, hoursAgo As Integer)
        Dim file As String = Path.Combine(Folder, "organization.xml")
        Dim document As XDocument = XDocument.Load(file)
        Dim item As XElement = document.Root.Elements("record").Single(Function(r) r.@id IsNot Nothing AndAlso r.@id.EndsWith(itemId))
        item.Elements("attribute").Single(Function(a) a.@name = "queueid").Value = queueId
        item.Elements("attribute").Single(Function(a) a.@name = "enteredon").Value = DateTime.UtcNow.AddHours(-hoursAgo).ToString("o")
        document.Save(file)
    End Sub

    Private Shared Function Value(record As XElement, name As String) As String
        Return record.Elements("attribute").Where(Function(a) a.@name = name).Select(Function(a) a.Value).FirstOrDefault()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _previousDirectory
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

Imports System.Configuration
Imports System.Windows.Forms
Imports QueueManager.Service
Imports Xunit

''' <summary>The settings dialog; it needs a display (xvfb-run).</summary>
Public Class SettingsTests

    Private Shared Function Find(dialog As Form, name As String) As Control
        ' The search covers nested controls, and Single throws if the name matches no control or
        ' more than one.
        Return dialog.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Public Sub TheDialogShowsTheSettingsAndOkWritesThemBack()
        Dim file As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath
        ' The config file's text is kept here so that the Finally block can restore it after OK
        ' has written to it.
        Dim original As String = IO.File.ReadAllText(file)
        Try
            Using dialog As New Settings()
                dialog.Show()

                ' Each expected value is paired in order with the control name in the same
                ' position in the second array.
                Assert.Equal({"organization.xml", "Example", "crmadmin", "EXAMPLE", "secret", "errors@example.com",
                              "warnings@example.com", "queuemanager@example.com", "queuemanager.log"},
                             {"txtServer", "txtOrg", "txtUsername", "txtDomain", "txtPassword", "txtErrorRcp",
                              "txtWarningRcp", "txtEventSender", "txtLogFile"}.Select(Function(name) Find(dialog, name).Text))
                Assert.True(CType(Find(dialog, "chkEventLog"), CheckBox).Checked)
                ' The combo box holds QueueSetting objects, and their names are compared in order.
                Assert.Equal({"Support", "Sales"}, CType(Find(dialog, "cboQueues"), ComboBox).Items.Cast(Of Config.QueueSetting)().Select(Function(q) q.Name))

                Find(dialog, "txtOrg").Text = "Contoso"
                CType(Find(dialog, "chkEventLog"), CheckBox).Checked = False
                ' PerformClick runs the OK handler, which writes the settings to the config file
                ' before the dialog is disposed.
                CType(Find(dialog, "OK_Button"), Button).PerformClick()
            End Using

            ' The configuration is opened again, so the values are checked as they were saved.
            Dim saved As KeyValueConfigurationCollection = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings
            Assert.Equal("Contoso", saved("organization").Value)
            ' The cleared check box is stored as the lowercase text "false".
            Assert.Equal("false", saved("logeventlog").Value)
            ' A field the test did not change keeps its value.
            Assert.Equal("crmadmin", saved("username").Value)
        Finally
            ' Tests run one at a time, so restoring the file here gives the next test the original
            ' settings.
            IO.File.WriteAllText(file, original)
        End Try
    End Sub

    <Fact>
    Public Sub CancelClosesTheDialogAndWritesNothing()
        Dim file As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath
        Dim original As String = IO.File.ReadAllText(file)
        Dim dialog As New Settings()
        dialog.Show()
        Find(dialog, "txtOrg").Text = "Contoso"

        CType(Find(dialog, "Cancel_Button"), Button).PerformClick()

        Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
        Assert.False(dialog.Visible)
        ' The file's text must be unchanged, even though txtOrg was edited before Cancel.
        Assert.Equal(original, IO.File.ReadAllText(file))
    End Sub

End Class

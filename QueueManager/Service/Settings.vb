' A settings dialog that loads connection and logging values from appSettings and a custom
' "queues" section into its controls, and writes the edited values back to the executable's config
' file when OK is clicked. Settings_Load reads through the cached
' ConfigurationManager.AppSettings. ApplySettings opens the exe configuration, overwrites each
' key, saves the file and refreshes the cached section. Cancel closes with DialogResult.Cancel and
' writes nothing.
Imports System.Configuration
Imports System.Collections.Specialized

Namespace QueueManager.Service
Public Class Settings

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ApplySettings()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Get the settings from config file and load them 
        'into the texboxes
        Dim conmgr As NameValueCollection = ConfigurationManager.AppSettings
        txtServer.Text = conmgr("crmserviceurl")
        txtOrg.Text = conmgr("organization")
        txtUsername.Text = conmgr("username")
        txtDomain.Text = conmgr("domain")
        txtPassword.Text = conmgr("password")
        ' The checkbox property is passed ByRef, so it receives the parse result: "true" or "True"
        ' checks it, while a missing key or text such as "yes" leaves it unchecked.
        Boolean.TryParse(conmgr("logeventlog"), chkEventLog.Checked)
        txtErrorRcp.Text = conmgr("logerrornotify")
        txtWarningRcp.Text = conmgr("logwarningnotify")
        txtEventSender.Text = conmgr("lognotifyfrom")
        txtLogFile.Text = conmgr("logtofile")
        conmgr = Nothing

        ' The section registered as "queues" must be of type QueueSection for this cast to
        ' succeed.
        Dim cs As Config.QueueSection = DirectCast(ConfigurationManager.GetSection("queues"), Config.QueueSection)
        ' Both the shown text and the value come from each QueueSetting's Name property.
        cboQueues.DisplayMember = "Name"
        cboQueues.ValueMember = "Name"

        For Each q As Config.QueueSetting In cs.Queues
            cboQueues.Items.Add(q)
        Next

    End Sub

    Private Sub ApplySettings()
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        ' Every key written below must already exist in appSettings, because the indexer returns
        ' Nothing for an absent key.
        Dim appSection As AppSettingsSection = config.AppSettings
        'Write new app settings
        appSection.Settings("crmserviceurl").Value = txtServer.Text
        appSection.Settings("organization").Value = txtOrg.Text
        appSection.Settings("username").Value = txtUsername.Text
        appSection.Settings("domain").Value = txtDomain.Text
        appSection.Settings("password").Value = txtPassword.Text
        ' Stores "true" or "false", which Boolean.TryParse reads back on the next load.
        appSection.Settings("logeventlog").Value = chkEventLog.Checked.ToString.ToLower
        appSection.Settings("logerrornotify").Value = txtErrorRcp.Text
        appSection.Settings("logwarningnotify").Value = txtWarningRcp.Text
        appSection.Settings("lognotifyfrom").Value = txtEventSender.Text
        appSection.Settings("logtofile").Value = txtLogFile.Text
        appSection = Nothing
        ' Modified writes only changed values to the exe's config file; the refresh makes
        ' ConfigurationManager.AppSettings in this process read them again.
        config.Save(ConfigurationSaveMode.Modified, False)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

End Class
End Namespace

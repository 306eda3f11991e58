Namespace QueueManager.Service
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ctlTabs = New System.Windows.Forms.TabControl()
        Me.tabCRMSettings = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLogFile = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEventSender = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWarningRcp = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtErrorRcp = New System.Windows.Forms.TextBox()
        Me.chkEventLog = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDomain = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.txtOrg = New System.Windows.Forms.TextBox()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.tabQueueSettings = New System.Windows.Forms.TabPage()
        Me.cmdNewQ = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdRemoveQ = New System.Windows.Forms.Button()
        Me.cboQueues = New System.Windows.Forms.ComboBox()
        Me.lnkSite = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ctlTabs.SuspendLayout()
        Me.tabCRMSettings.SuspendLayout()
        Me.tabQueueSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(369, 398)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(156, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(5, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(83, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'ctlTabs
        '
        Me.ctlTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctlTabs.Controls.Add(Me.tabCRMSettings)
        Me.ctlTabs.Controls.Add(Me.tabQueueSettings)
        Me.ctlTabs.Location = New System.Drawing.Point(12, 12)
        Me.ctlTabs.Name = "ctlTabs"
        Me.ctlTabs.SelectedIndex = 0
        Me.ctlTabs.Size = New System.Drawing.Size(509, 381)
        Me.ctlTabs.TabIndex = 2
        '
        'tabCRMSettings
        '
        Me.tabCRMSettings.Controls.Add(Me.Label9)
        Me.tabCRMSettings.Controls.Add(Me.txtLogFile)
        Me.tabCRMSettings.Controls.Add(Me.Label8)
        Me.tabCRMSettings.Controls.Add(Me.txtEventSender)
        Me.tabCRMSettings.Controls.Add(Me.Label7)
        Me.tabCRMSettings.Controls.Add(Me.txtWarningRcp)
        Me.tabCRMSettings.Controls.Add(Me.Label6)
        Me.tabCRMSettings.Controls.Add(Me.txtErrorRcp)
        Me.tabCRMSettings.Controls.Add(Me.chkEventLog)
        Me.tabCRMSettings.Controls.Add(Me.Label5)
        Me.tabCRMSettings.Controls.Add(Me.txtDomain)
        Me.tabCRMSettings.Controls.Add(Me.Label4)
        Me.tabCRMSettings.Controls.Add(Me.Label3)
        Me.tabCRMSettings.Controls.Add(Me.Label2)
        Me.tabCRMSettings.Controls.Add(Me.Label1)
        Me.tabCRMSettings.Controls.Add(Me.txtPassword)
        Me.tabCRMSettings.Controls.Add(Me.txtUsername)
        Me.tabCRMSettings.Controls.Add(Me.txtOrg)
        Me.tabCRMSettings.Controls.Add(Me.txtServer)
        Me.tabCRMSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabCRMSettings.Name = "tabCRMSettings"
        Me.tabCRMSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCRMSettings.Size = New System.Drawing.Size(501, 355)
        Me.tabCRMSettings.TabIndex = 0
        Me.tabCRMSettings.Text = "CRM Server settings"
        Me.tabCRMSettings.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 296)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(238, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Log console output to file (full path and file name)"
        '
        'txtLogFile
        '
        Me.txtLogFile.Location = New System.Drawing.Point(22, 312)
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.Size = New System.Drawing.Size(457, 20)
        Me.txtLogFile.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(162, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Sender's address for notifications"
        '
        'txtEventSender
        '
        Me.txtEventSender.Location = New System.Drawing.Point(22, 273)
        Me.txtEventSender.Name = "txtEventSender"
        Me.txtEventSender.Size = New System.Drawing.Size(457, 20)
        Me.txtEventSender.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 214)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(293, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Send warnings to (e-mail addresses seperated by semicolon) "
        '
        'txtWarningRcp
        '
        Me.txtWarningRcp.Location = New System.Drawing.Point(22, 230)
        Me.txtWarningRcp.Name = "txtWarningRcp"
        Me.txtWarningRcp.Size = New System.Drawing.Size(457, 20)
        Me.txtWarningRcp.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(277, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Send errors to (e-mail addresses seperated by semicolon) "
        '
        'txtErrorRcp
        '
        Me.txtErrorRcp.Location = New System.Drawing.Point(22, 189)
        Me.txtErrorRcp.Name = "txtErrorRcp"
        Me.txtErrorRcp.Size = New System.Drawing.Size(457, 20)
        Me.txtErrorRcp.TabIndex = 19
        '
        'chkEventLog
        '
        Me.chkEventLog.AutoSize = True
        Me.chkEventLog.Location = New System.Drawing.Point(22, 147)
        Me.chkEventLog.Name = "chkEventLog"
        Me.chkEventLog.Size = New System.Drawing.Size(185, 17)
        Me.chkEventLog.TabIndex = 18
        Me.chkEventLog.Text = "Log events to Windows event log"
        Me.chkEventLog.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "&Domain"
        '
        'txtDomain
        '
        Me.txtDomain.Location = New System.Drawing.Point(114, 95)
        Me.txtDomain.Name = "txtDomain"
        Me.txtDomain.Size = New System.Drawing.Size(190, 20)
        Me.txtDomain.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "&Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "&User name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "&Organization"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "&Server"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(114, 120)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(190, 20)
        Me.txtPassword.TabIndex = 11
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(114, 69)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(190, 20)
        Me.txtUsername.TabIndex = 10
        '
        'txtOrg
        '
        Me.txtOrg.Location = New System.Drawing.Point(114, 43)
        Me.txtOrg.Name = "txtOrg"
        Me.txtOrg.Size = New System.Drawing.Size(239, 20)
        Me.txtOrg.TabIndex = 9
        '
        'txtServer
        '
        Me.txtServer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtServer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.txtServer.Location = New System.Drawing.Point(114, 17)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(365, 20)
        Me.txtServer.TabIndex = 8
        '
        'tabQueueSettings
        '
        Me.tabQueueSettings.Controls.Add(Me.cmdNewQ)
        Me.tabQueueSettings.Controls.Add(Me.Label10)
        Me.tabQueueSettings.Controls.Add(Me.cmdRemoveQ)
        Me.tabQueueSettings.Controls.Add(Me.cboQueues)
        Me.tabQueueSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabQueueSettings.Name = "tabQueueSettings"
        Me.tabQueueSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabQueueSettings.Size = New System.Drawing.Size(501, 355)
        Me.tabQueueSettings.TabIndex = 1
        Me.tabQueueSettings.Text = "Queue settings"
        Me.tabQueueSettings.UseVisualStyleBackColor = True
        '
        'cmdNewQ
        '
        Me.cmdNewQ.Location = New System.Drawing.Point(375, 13)
        Me.cmdNewQ.Name = "cmdNewQ"
        Me.cmdNewQ.Size = New System.Drawing.Size(55, 23)
        Me.cmdNewQ.TabIndex = 3
        Me.cmdNewQ.Text = "&New"
        Me.cmdNewQ.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "&Queue"
        '
        'cmdRemoveQ
        '
        Me.cmdRemoveQ.Location = New System.Drawing.Point(436, 13)
        Me.cmdRemoveQ.Name = "cmdRemoveQ"
        Me.cmdRemoveQ.Size = New System.Drawing.Size(56, 23)
        Me.cmdRemoveQ.TabIndex = 1
        Me.cmdRemoveQ.Text = "&Remove"
        Me.cmdRemoveQ.UseVisualStyleBackColor = True
        '
        'cboQueues
        '
        Me.cboQueues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQueues.FormattingEnabled = True
        Me.cboQueues.Location = New System.Drawing.Point(51, 13)
        Me.cboQueues.Name = "cboQueues"
        Me.cboQueues.Size = New System.Drawing.Size(318, 21)
        Me.cboQueues.TabIndex = 0
        '
        'lnkSite
        '
        Me.lnkSite.AutoSize = True
        Me.lnkSite.Location = New System.Drawing.Point(13, 405)
        Me.lnkSite.Name = "lnkSite"
        Me.lnkSite.Size = New System.Drawing.Size(193, 13)
        Me.lnkSite.TabIndex = 3
        Me.lnkSite.TabStop = True
        Me.lnkSite.Text = "www.codeplex.com/crmqueuemanager"
        '
        'Settings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(533, 433)
        Me.Controls.Add(Me.lnkSite)
        Me.Controls.Add(Me.ctlTabs)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CRM Queue Manager Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ctlTabs.ResumeLayout(False)
        Me.tabCRMSettings.ResumeLayout(False)
        Me.tabCRMSettings.PerformLayout()
        Me.tabQueueSettings.ResumeLayout(False)
        Me.tabQueueSettings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ctlTabs As System.Windows.Forms.TabControl
    Friend WithEvents tabCRMSettings As System.Windows.Forms.TabPage
    Friend WithEvents tabQueueSettings As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents txtOrg As System.Windows.Forms.TextBox
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents chkEventLog As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtErrorRcp As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtWarningRcp As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLogFile As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEventSender As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdRemoveQ As System.Windows.Forms.Button
    Friend WithEvents cboQueues As System.Windows.Forms.ComboBox
    Friend WithEvents cmdNewQ As System.Windows.Forms.Button
    Friend WithEvents lnkSite As System.Windows.Forms.LinkLabel
End Class
End Namespace

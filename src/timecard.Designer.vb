<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class timecard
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(timecard))
        Me.tmrTimeCard = New System.Windows.Forms.Timer(Me.components)
        Me.icoTimeCard = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsNotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiClockIn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiBreak = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiClockOut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTimeCard = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BreakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.AddNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteLogItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnLoadLog = New System.Windows.Forms.Button
        Me.btnDeleteItem = New System.Windows.Forms.Button
        Me.btnAddNote = New System.Windows.Forms.Button
        Me.lblTimeCardStatus = New System.Windows.Forms.Label
        Me.lstTimeCard = New System.Windows.Forms.ListBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnBreak = New System.Windows.Forms.Button
        Me.btnStopTime = New System.Windows.Forms.Button
        Me.btnStartTime = New System.Windows.Forms.Button
        Me.btnHide = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSettings = New System.Windows.Forms.Button
        Me.cmsNotifyIcon.SuspendLayout()
        Me.mnuTimeCard.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrTimeCard
        '
        Me.tmrTimeCard.Interval = 1000
        '
        'icoTimeCard
        '
        Me.icoTimeCard.ContextMenuStrip = Me.cmsNotifyIcon
        Me.icoTimeCard.Icon = CType(resources.GetObject("icoTimeCard.Icon"), System.Drawing.Icon)
        Me.icoTimeCard.Text = "TimeCard"
        Me.icoTimeCard.Visible = True
        '
        'cmsNotifyIcon
        '
        Me.cmsNotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiClockIn, Me.cmsiBreak, Me.cmsiClockOut, Me.ToolStripSeparator1, Me.cmsiExit})
        Me.cmsNotifyIcon.Name = "cmsNotifyIcon"
        Me.cmsNotifyIcon.Size = New System.Drawing.Size(153, 120)
        Me.cmsNotifyIcon.Text = "TimeCard"
        '
        'cmsiClockIn
        '
        Me.cmsiClockIn.Name = "cmsiClockIn"
        Me.cmsiClockIn.Size = New System.Drawing.Size(152, 22)
        Me.cmsiClockIn.Text = "Clock In"
        '
        'cmsiBreak
        '
        Me.cmsiBreak.Name = "cmsiBreak"
        Me.cmsiBreak.Size = New System.Drawing.Size(152, 22)
        Me.cmsiBreak.Text = "Break"
        '
        'cmsiClockOut
        '
        Me.cmsiClockOut.Name = "cmsiClockOut"
        Me.cmsiClockOut.Size = New System.Drawing.Size(152, 22)
        Me.cmsiClockOut.Text = "Clock Out"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'cmsiExit
        '
        Me.cmsiExit.Name = "cmsiExit"
        Me.cmsiExit.Size = New System.Drawing.Size(152, 22)
        Me.cmsiExit.Text = "Exit"
        '
        'mnuTimeCard
        '
        Me.mnuTimeCard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.LogToolStripMenuItem})
        Me.mnuTimeCard.Location = New System.Drawing.Point(0, 0)
        Me.mnuTimeCard.Name = "mnuTimeCard"
        Me.mnuTimeCard.Size = New System.Drawing.Size(292, 24)
        Me.mnuTimeCard.TabIndex = 16
        Me.mnuTimeCard.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.HideToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.HideToolStripMenuItem.Text = "&Hide"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClockInToolStripMenuItem, Me.BreakToolStripMenuItem, Me.ClockOutToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Clock"
        '
        'ClockInToolStripMenuItem
        '
        Me.ClockInToolStripMenuItem.Name = "ClockInToolStripMenuItem"
        Me.ClockInToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ClockInToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ClockInToolStripMenuItem.Text = "Clock &In"
        '
        'BreakToolStripMenuItem
        '
        Me.BreakToolStripMenuItem.Name = "BreakToolStripMenuItem"
        Me.BreakToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BreakToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.BreakToolStripMenuItem.Text = "&Break"
        '
        'ClockOutToolStripMenuItem
        '
        Me.ClockOutToolStripMenuItem.Name = "ClockOutToolStripMenuItem"
        Me.ClockOutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ClockOutToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ClockOutToolStripMenuItem.Text = "Clock &Out"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLogToolStripMenuItem, Me.LoadLogToolStripMenuItem, Me.ToolStripSeparator2, Me.AddNoteToolStripMenuItem, Me.DeleteLogItemToolStripMenuItem})
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(36, 20)
        Me.LogToolStripMenuItem.Text = "&Log"
        '
        'SaveLogToolStripMenuItem
        '
        Me.SaveLogToolStripMenuItem.Name = "SaveLogToolStripMenuItem"
        Me.SaveLogToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveLogToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SaveLogToolStripMenuItem.Text = "&Save Log"
        '
        'LoadLogToolStripMenuItem
        '
        Me.LoadLogToolStripMenuItem.Name = "LoadLogToolStripMenuItem"
        Me.LoadLogToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LoadLogToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.LoadLogToolStripMenuItem.Text = "&Load Log"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'AddNoteToolStripMenuItem
        '
        Me.AddNoteToolStripMenuItem.Name = "AddNoteToolStripMenuItem"
        Me.AddNoteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.AddNoteToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AddNoteToolStripMenuItem.Text = "Add &Note"
        '
        'DeleteLogItemToolStripMenuItem
        '
        Me.DeleteLogItemToolStripMenuItem.Name = "DeleteLogItemToolStripMenuItem"
        Me.DeleteLogItemToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DeleteLogItemToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteLogItemToolStripMenuItem.Text = "&Delete Log Item"
        '
        'btnLoadLog
        '
        Me.btnLoadLog.Location = New System.Drawing.Point(84, 345)
        Me.btnLoadLog.Name = "btnLoadLog"
        Me.btnLoadLog.Size = New System.Drawing.Size(129, 23)
        Me.btnLoadLog.TabIndex = 29
        Me.btnLoadLog.Text = "Load TimeCard Log"
        Me.btnLoadLog.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Location = New System.Drawing.Point(146, 276)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(103, 23)
        Me.btnDeleteItem.TabIndex = 27
        Me.btnDeleteItem.Text = "Delete Log Item"
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'btnAddNote
        '
        Me.btnAddNote.Location = New System.Drawing.Point(47, 276)
        Me.btnAddNote.Name = "btnAddNote"
        Me.btnAddNote.Size = New System.Drawing.Size(79, 23)
        Me.btnAddNote.TabIndex = 28
        Me.btnAddNote.Text = "Add Note"
        Me.btnAddNote.UseVisualStyleBackColor = True
        '
        'lblTimeCardStatus
        '
        Me.lblTimeCardStatus.Location = New System.Drawing.Point(12, 36)
        Me.lblTimeCardStatus.Name = "lblTimeCardStatus"
        Me.lblTimeCardStatus.Size = New System.Drawing.Size(268, 23)
        Me.lblTimeCardStatus.TabIndex = 22
        Me.lblTimeCardStatus.Text = "Status"
        Me.lblTimeCardStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstTimeCard
        '
        Me.lstTimeCard.BackColor = System.Drawing.Color.Yellow
        Me.lstTimeCard.FormattingEnabled = True
        Me.lstTimeCard.Location = New System.Drawing.Point(14, 149)
        Me.lstTimeCard.Name = "lstTimeCard"
        Me.lstTimeCard.Size = New System.Drawing.Size(268, 121)
        Me.lstTimeCard.TabIndex = 21
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(98, 375)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(100, 23)
        Me.lblUser.TabIndex = 26
        Me.lblUser.Text = "User"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(84, 310)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(129, 23)
        Me.btnExport.TabIndex = 20
        Me.btnExport.Text = "Save TimeCard Log"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnBreak
        '
        Me.btnBreak.Location = New System.Drawing.Point(111, 91)
        Me.btnBreak.Name = "btnBreak"
        Me.btnBreak.Size = New System.Drawing.Size(75, 23)
        Me.btnBreak.TabIndex = 19
        Me.btnBreak.Text = "Break"
        Me.btnBreak.UseVisualStyleBackColor = True
        '
        'btnStopTime
        '
        Me.btnStopTime.Location = New System.Drawing.Point(111, 120)
        Me.btnStopTime.Name = "btnStopTime"
        Me.btnStopTime.Size = New System.Drawing.Size(75, 23)
        Me.btnStopTime.TabIndex = 18
        Me.btnStopTime.Text = "Clock Out"
        Me.btnStopTime.UseVisualStyleBackColor = True
        '
        'btnStartTime
        '
        Me.btnStartTime.Location = New System.Drawing.Point(111, 62)
        Me.btnStartTime.Name = "btnStartTime"
        Me.btnStartTime.Size = New System.Drawing.Size(75, 23)
        Me.btnStartTime.TabIndex = 17
        Me.btnStartTime.Text = "Clock In"
        Me.btnStartTime.UseVisualStyleBackColor = True
        '
        'btnHide
        '
        Me.btnHide.Location = New System.Drawing.Point(69, 434)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(75, 23)
        Me.btnHide.TabIndex = 24
        Me.btnHide.Text = "Hide"
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(150, 434)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(111, 405)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnSettings.TabIndex = 25
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'timecard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(292, 492)
        Me.Controls.Add(Me.btnLoadLog)
        Me.Controls.Add(Me.btnDeleteItem)
        Me.Controls.Add(Me.btnAddNote)
        Me.Controls.Add(Me.lblTimeCardStatus)
        Me.Controls.Add(Me.lstTimeCard)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnBreak)
        Me.Controls.Add(Me.btnStopTime)
        Me.Controls.Add(Me.btnStartTime)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.mnuTimeCard)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuTimeCard
        Me.Name = "timecard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TimeCard"
        Me.cmsNotifyIcon.ResumeLayout(False)
        Me.mnuTimeCard.ResumeLayout(False)
        Me.mnuTimeCard.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrTimeCard As System.Windows.Forms.Timer
    Friend WithEvents icoTimeCard As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsNotifyIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiClockIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiBreak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiClockOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTimeCard As System.Windows.Forms.MenuStrip
    Friend WithEvents btnLoadLog As System.Windows.Forms.Button
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents btnAddNote As System.Windows.Forms.Button
    Friend WithEvents lblTimeCardStatus As System.Windows.Forms.Label
    Friend WithEvents lstTimeCard As System.Windows.Forms.ListBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnBreak As System.Windows.Forms.Button
    Friend WithEvents btnStopTime As System.Windows.Forms.Button
    Friend WithEvents btnStartTime As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteLogItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

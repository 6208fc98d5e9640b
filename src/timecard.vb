''' <summary>
''' Runs a time card form that tracks elapsed time with a timer and routes every button, menu-strip
''' item and context-menu item to shared routines such as ClockIn, ClockBreak, ClockOut, ExportLog,
''' LoadLog, AddNote, DeleteItem and ExitProtocol. Each action can be reached from up to three
''' controls, so a behaviour change belongs in the routine, not in a handler. The timer handler
''' advances the varTimeHours, varTimeMinutes and varTimeSeconds counters and mirrors them into
''' lblTimeCardStatus and icoTimeCard's text. Hiding sets the form invisible, and double-clicking
''' icoTimeCard shows it again.
''' </summary>
Public Class timecard

    Private Sub timecard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hides cmsNotifyIcon as the form closes, so it is not left showing once the form is gone.
        cmsNotifyIcon.Visible = False
    End Sub

    Private Sub timecard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in the clocked-out state, with matching text on the status label and on
        ' icoTimeCard, before any ClockIn call changes it.
        lblTimeCardStatus.Text = "--CLOCKED OUT--"
        icoTimeCard.Text = "TimeCard: CLOCKED OUT"
        lblUser.Text = varUserName
        ' LoadLogFirst runs after the labels are set, so the form shows the clocked-out state and
        ' user name whatever that call does.
        LoadLogFirst()
    End Sub

    Private Sub btnStartTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTime.Click
        ' Shares ClockIn with cmsiClockIn and ClockInToolStripMenuItem; all three entry points
        ' behave identically.
        ClockIn()
    End Sub

    Private Sub tmrTimeCard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimeCard.Tick
        ' Each tick adds exactly one second, and the counters are never reset here. If they are
        ' reset elsewhere, all three counters must be cleared together.
        varTimeSeconds = varTimeSeconds + 1
        If varTimeSeconds = 60 Then
            varTimeMinutes = varTimeMinutes + 1
            varTimeSeconds = 0
        End If
        ' This check runs after the seconds rollover in the same tick, so a carry passes all the
        ' way through. For example, 0 h 59 m 59 s becomes seconds 60, then minutes 60 with seconds
        ' 0, then 1 h 0 m 0 s.
        If varTimeMinutes = 60 Then
            varTimeHours = varTimeHours + 1
            varTimeMinutes = 0
        End If

        lblTimeCardStatus.Text = "Time: " & varTimeHours & " hrs, " & varTimeMinutes & " min, " & varTimeSeconds & " sec."
        ' Uses a shorter format than the label.
        icoTimeCard.Text = varTimeHours & " HRS " & varTimeMinutes & " MIN " & varTimeSeconds & " SEC"

    End Sub

    Private Sub btnStopTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopTime.Click
        ClockOut()
    End Sub

    Private Sub btnBreak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBreak.Click
        ClockBreak()
    End Sub

    Private Sub icoTimeCard_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles icoTimeCard.MouseDoubleClick
        ' Reverses the hide done by btnHide and HideToolStripMenuItem, which set Visible to False
        ' rather than closing the form.
        Me.Show()
    End Sub

    Private Sub cmsiClockIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiClockIn.Click
        ClockIn()
    End Sub

    Private Sub cmsiBreak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiBreak.Click
        ClockBreak()
    End Sub

    Private Sub cmsiClockOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiClockOut.Click
        ClockOut()
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        Me.Visible = False
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        ' My.Forms returns the default instance, so repeated clicks here or from
        ' SettingsToolStripMenuItem reuse one settings form instead of opening new ones.
        My.Forms.TimeCardSettings.Visible = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ExitProtocol()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportLog()
    End Sub

    Private Sub btnAddNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNote.Click
        AddNote()
    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        DeleteItem()
    End Sub

    Private Sub btnLoadLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLog.Click
        LoadLog()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        My.Forms.TimeCardSettings.Visible = True
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Visible = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ExitProtocol()
    End Sub

    Private Sub ClockInToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockInToolStripMenuItem.Click
        ClockIn()
    End Sub

    Private Sub BreakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BreakToolStripMenuItem.Click
        ClockBreak()
    End Sub

    Private Sub ClockOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockOutToolStripMenuItem.Click
        ClockOut()
    End Sub

    Private Sub SaveLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLogToolStripMenuItem.Click
        ExportLog()
    End Sub

    Private Sub LoadLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadLogToolStripMenuItem.Click
        LoadLog()
    End Sub

    Private Sub AddNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNoteToolStripMenuItem.Click
        AddNote()
    End Sub

    Private Sub DeleteLogItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteLogItemToolStripMenuItem.Click
        DeleteItem()
    End Sub

    Private Sub cmsiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiExit.Click
        ' Exit from the button, the menu strip and the context menu all go through ExitProtocol.
        ExitProtocol()
    End Sub
End Class

''' <summary>
''' Checks that hiding the window leaves the clock ticking and that the tray icon brings the window
''' back. It also checks that exit asks three questions and closes the window only when the last one
''' is answered Yes.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub HideKeepsTheClockRunningAndTheTrayIconShowsTheWindow()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       varWindow.btnStartTime.PerformClick()
                       varWindow.btnHide.PerformClick()
                       Assert.False(varWindow.Visible)
                       WaitFor(Function() varTimeSeconds = 1)
                       Assert.Equal("Time: 0 hrs, 0 min, 1 sec.", varWindow.lblTimeCardStatus.Text)
                       ' Raises the tray icon's double click as a user's double click would,
                       ' through its protected handler.
                       GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(varWindow.icoTimeCard, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                       Assert.True(varWindow.Visible)
                       varWindow.HideToolStripMenuItem.PerformClick()
                       Assert.False(varWindow.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExitOffersToSaveThenClosesOnlyOnYes()
        RunProgram({"line"},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       Dim c_strSave As String = "Save log to " & varLogPath & " and overwrite old file?"
                       ' The first two No answers decline overwriting and another location, so
                       ' nothing is saved. No to the exit question then leaves the window open.
                       Answer("No", "No", "No")
                       varWindow.btnExit.PerformClick()
                       Assert.True(varWindow.Visible)
                       Answer("No", "No", "Yes")
                       varWindow.cmsiExit.PerformClick()
                       ' The same questions from the tray menu, ending in Yes, must dispose the
                       ' window.
                       Assert.True(varWindow.IsDisposed)
                       Assert.Equal({c_strSave, "Would you like to specify another save location?", "Are you sure you want to exit TimeCard?", c_strSave, "Would you like to specify another save location?", "Are you sure you want to exit TimeCard?"}, varPrompts)
                   End Sub)
    End Sub
End Class

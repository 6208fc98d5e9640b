''' <summary>
''' Checks the clock-in, tick, break and clock-out paths of the timecard window by clicking its
''' buttons and menu items, then reading the shared counters, the status label, the tray icon text,
''' the list and the dialogs that the Program module records. Each test sets the module counters
''' directly to jump the clock to a chosen time. It queues dialog answers with Answer before the
''' click that opens them, because answers are used in queue order.
''' </summary>
Public Class ClockTests
    <Fact>
    Public Sub ClockInStartsTheCountOnlyOnce()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       varWindow.btnStartTime.PerformClick()
                       Assert.True(varWindow.tmrTimeCard.Enabled)
                       Assert.Equal("Time: 0 hrs, 0 min, 0 sec.", varWindow.lblTimeCardStatus.Text)
                       ' Waiting for the seconds counter to reach 1 proves the timer really ticks
                       ' before the second clock-in is tried.
                       WaitFor(Function() varTimeSeconds = 1)
                       Answer("OK")
                       ' A second clock-in must only warn and must keep the count running, not
                       ' reset it, so the seconds stay at 1 or more.
                       varWindow.btnStartTime.PerformClick()
                       Assert.Equal({"You have already clocked in."}, varPrompts)
                       Assert.True(varTimeSeconds >= 1)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EachTickAddsASecondAndCarriesIntoMinutesAndHours()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       varWindow.btnStartTime.PerformClick()
                       ' From 59 min 59 sec, one tick must carry twice: 59 sec plus 1 rolls to 0
                       ' and adds a minute, then 60 min rolls to 0 and adds an hour. Both the
                       ' label and the tray text then show 1 hour, 0 min, 0 sec.
                       varTimeMinutes = 59
                       varTimeSeconds = 59
                       ' Waits for the first tick after the counters were set, seen as the label
                       ' leaving its clock-in text.
                       WaitFor(Function() varWindow.lblTimeCardStatus.Text <> "Time: 0 hrs, 0 min, 0 sec.")
                       Assert.Equal("Time: 1 hrs, 0 min, 0 sec.", varWindow.lblTimeCardStatus.Text)
                       Assert.Equal("1 HRS 0 MIN 0 SEC", varWindow.icoTimeCard.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub BreakPausesAndResumesAfterEveryClockIn()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       ' This OK answers the warning from the break click made before any
                       ' clock-in.
                       Answer("OK")
                       varWindow.btnBreak.PerformClick()
                       varWindow.btnStartTime.PerformClick()
                       varWindow.btnBreak.PerformClick()
                       Assert.Equal("--ON BREAK--", varWindow.lblTimeCardStatus.Text)
                       Assert.Equal("ON BREAK", varWindow.icoTimeCard.Text)
                       Assert.False(varWindow.tmrTimeCard.Enabled)
                       ' Counters set during the break must appear unchanged when the menu item
                       ' resumes, so resuming redraws from the counters without adding time: 1, 2,
                       ' 3 gives "1 hrs, 2 min, 3 sec."
                       varTimeHours = 1
                       varTimeMinutes = 2
                       varTimeSeconds = 3
                       varWindow.BreakToolStripMenuItem.PerformClick()
                       Assert.Equal("Time: 1 hrs, 2 min, 3 sec.", varWindow.lblTimeCardStatus.Text)
                       Assert.True(varWindow.tmrTimeCard.Enabled)
                       varWindow.btnBreak.PerformClick()
                       ' Yes confirms the clock-out from the tray menu. After clocking in again,
                       ' the tray break must pause once more, so break works after every clock-in
                       ' and not only the first.
                       Answer("Yes")
                       varWindow.cmsiClockOut.PerformClick()
                       varWindow.cmsiClockIn.PerformClick()
                       varWindow.cmsiBreak.PerformClick()
                       ' Only two dialogs appear: the early break warning and the clock-out
                       ' question. Clocking in and the later breaks show none.
                       Assert.Equal({"You are not clocked in.", "Clock out?"}, varPrompts)
                       Assert.Equal("--ON BREAK--", varWindow.lblTimeCardStatus.Text)
                       Assert.False(varWindow.tmrTimeCard.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClockOutAddsLineWithTheClockInDate()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       Answer("OK")
                       varWindow.btnStopTime.PerformClick()
                       ' dteToday is moved back a day before clocking in, yet the logged line must
                       ' carry today's date, so clocking in must store the current date itself.
                       dteToday = Date.Today.AddDays(-1)
                       varWindow.ClockInToolStripMenuItem.PerformClick()
                       ' No to the clock-out question keeps the timer running and adds no line.
                       Answer("No")
                       varWindow.btnStopTime.PerformClick()
                       Assert.True(varWindow.tmrTimeCard.Enabled)
                       Assert.Empty(varWindow.lstTimeCard.Items)
                       ' With 2 hours and 15 minutes set, the line must read "<today> - 2 hrs, 15
                       ' min, <n> sec. - Tester". The seconds are left open because the timer may
                       ' tick in between.
                       varTimeHours = 2
                       varTimeMinutes = 15
                       Answer("Yes")
                       varWindow.ClockOutToolStripMenuItem.PerformClick()
                       Assert.Equal({"You are not clocked in.", "Clock out?", "Clock out?"}, varPrompts)
                       Assert.Equal("--CLOCKED OUT--", varWindow.lblTimeCardStatus.Text)
                       Assert.False(varWindow.tmrTimeCard.Enabled)
                       Assert.StartsWith(Date.Today & " - 2 hrs, 15 min, ", varWindow.lstTimeCard.Items(0))
                       Assert.EndsWith(" sec. - " & c_strUser, varWindow.lstTimeCard.Items(0))
                   End Sub)
    End Sub
End Class

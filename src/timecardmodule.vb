' Holds a time-card application's shared state (user name, file paths, timer flags and
' elapsed-time counters) and the actions the main form's controls call. ClockIn starts the form's
' timer and zeroes the counters, ClockBreak toggles the timer, and ClockOut stops it and appends a
' shift line to the list box. That list box is the whole log: notes are added to it and items
' deleted from it, ExportLog writes it to a text file one item per line, and LoadLog or
' LoadLogFirst refill it line by line. The registry key in c_strKeyName persists the user and save
' path between runs.
Imports System.IO


Module timecardmodule
    ''' <summary>
    ''' Read once when the module initializes; only the settings form's OK button refreshes it
    ''' afterwards.
    ''' </summary>
    Public varUserName As String = My.Computer.Registry.GetValue(c_strKeyName, "User", "")
    ''' <summary>
    ''' Set by LoadLog from the open dialog and by LoadLogFirst from the registry, just before each
    ''' reads the file.
    ''' </summary>
    Public varLoadFrom As String
    ''' <summary>
    ''' The file ExportLog overwrites. LoadLog and ExportLog's alternate location change it without
    ''' touching the registry, so only the settings OK button and DefaultSaveSet make a new path
    ''' survive a restart.
    ''' </summary>
    Public varSaveTo As String = My.Computer.Registry.GetValue(c_strKeyName, "SavePath", "")
    ''' <summary>
    ''' The date of the current shift's clock-in, which its clock-out line carries.
    ''' </summary>
    Public dteToday As Date = Date.Today
    Public varIconShow As Boolean
    ''' <summary>
    ''' Both stored values, "User" and "SavePath", live under this one key in the current user's
    ''' hive.
    ''' </summary>
    Public Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\TalsaTec\TimeCard\"
    ''' <summary>
    ''' The counters are strings; ClockIn assigns the number 0, which is stored as "0".
    ''' </summary>
    Public varTimeMinutes As String
    Public varTimeSeconds As String
    Public varTimeHours As String
    ''' <summary>
    ''' True only between a break's start and its end. ClockOut leaves it as it is, and the next
    ''' ClockIn clears it.
    ''' </summary>
    Public varBreakEnabled As Boolean
    ''' <summary>
    ''' True from ClockIn until a confirmed ClockOut; it guards against clocking in twice.
    ''' </summary>
    Public varTimeRunning As Boolean
    Public varPath As String

    ''' <summary>
    ''' Joins the path with no separator, since the application base directory ends in a backslash:
    ''' a base of C:\App\ gives C:\App\timecardlog.txt. It also stores the result so the next start
    ''' reads it.
    ''' </summary>
    Sub DefaultSaveSet()
        If varSaveTo = "" Then
            varSaveTo = AppDomain.CurrentDomain.BaseDirectory() & "timecardlog.txt"
            My.Computer.Registry.SetValue(c_strKeyName, "SavePath", varSaveTo)
        End If
    End Sub


    ''' <summary>
    ''' Only a Yes writes the file. Once another location is chosen, the log is offered for saving
    ''' there.
    ''' </summary>
    Sub ExportLog()
        ' Runs first so the prompt and the writer never get an empty path.
        DefaultSaveSet()
        Dim SR As StreamWriter
        If MessageBox.Show("Save log to " & varSaveTo & " and overwrite old file?", "TimeCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim Count As Long
            ' The writer creates or truncates the file. Each item's text becomes one line, which
            ' is the form the load routines read back.
            SR = New StreamWriter(varSaveTo)
            For Count = 0 To timecard.lstTimeCard.Items.Count - 1
                SR.WriteLine(timecard.lstTimeCard.Items(Count).ToString)
            Next Count
            SR.Close()
        ElseIf MessageBox.Show("Would you like to specify another save location?", "TimeCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The chosen path is not written to the registry. The recursion ends once the user
            ' answers Yes to saving, answers No to choosing another place, or cancels the dialog.
            If TimeCardSettings.dlgSaveLocation.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                varSaveTo = TimeCardSettings.dlgSaveLocation.FileName
                TimeCardSettings.txtSaveTo.Text = TimeCardSettings.dlgSaveLocation.FileName
                ExportLog()
            End If
        End If


    End Sub

    Sub ClockIn()
        If varTimeRunning = False Then
            timecard.tmrTimeCard.Enabled = True
            varTimeRunning = True
            varBreakEnabled = False
            ' Fixing the date here means a shift that runs past midnight is logged under its start
            ' date.
            dteToday = Date.Today
            varTimeHours = 0
            varTimeMinutes = 0
            varTimeSeconds = 0
            timecard.lblTimeCardStatus.Text = "Time: " & varTimeHours & " hrs, " & varTimeMinutes & " min, " & varTimeSeconds & " sec."
            timecard.icoTimeCard.Text = "TimeCard: " & varTimeHours & " hrs, " & varTimeMinutes & " min " & varTimeSeconds & " sec"
        Else
            MessageBox.Show("You have already clocked in.")
        End If
    End Sub

    Sub ClockBreak()
        If varTimeRunning Then
            ' Pausing and resuming only toggle the timer, so the counters keep their values across
            ' a break.
            If varBreakEnabled = False Then
                timecard.tmrTimeCard.Enabled = False
                varBreakEnabled = True
                timecard.lblTimeCardStatus.Text = "--ON BREAK--"
                timecard.icoTimeCard.Text = "ON BREAK"
            Else
                timecard.tmrTimeCard.Enabled = True
                varBreakEnabled = False
                timecard.lblTimeCardStatus.Text = "Time: " & varTimeHours & " hrs, " & varTimeMinutes & " min, " & varTimeSeconds & " sec."
                timecard.icoTimeCard.Text = "TimeCard: " & varTimeHours & " hrs," & varTimeMinutes & " min " & varTimeSeconds & " sec"

            End If
        ElseIf varTimeRunning = False Then
            MessageBox.Show("You are not clocked in.")
        End If
    End Sub

    Sub ClockOut()
        If varTimeRunning Then
            If MessageBox.Show("Clock out?", "TimeCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                timecard.tmrTimeCard.Enabled = False
                ' The line reads, for example, "<date> - 2 hrs, 15 min, 30 sec. - <user>", with
                ' the date converted by the current culture.
                timecard.lstTimeCard.Items.Add(dteToday & " - " & varTimeHours & " hrs, " & varTimeMinutes & " min, " & varTimeSeconds & " sec. - " & varUserName)
                varTimeRunning = False
                timecard.lblTimeCardStatus.Text = "--CLOCKED OUT--"
                timecard.icoTimeCard.Text = "TimeCard: CLOCKED OUT"
            End If
        ElseIf varTimeRunning = False Then
            MessageBox.Show("You are not clocked in.")
        End If


    End Sub

    Sub AddNote()
        Dim varNote As String
        varNote = InputBox("Enter the note you want to add.", "TimeCard")
        ' InputBox returns an empty string on Cancel too, so cancelling shows the same message.
        If varNote = "" Then
            MessageBox.Show("You did not enter any text.")
        Else
            timecard.lstTimeCard.Items.Add(varNote)
        End If

    End Sub
    Sub DeleteItem()
        ' With no selection SelectedItem is Nothing, which this string comparison treats as equal
        ' to "", so nothing happens.
        If timecard.lstTimeCard.SelectedItem <> "" Then
            Dim varItem As Object
            varItem = timecard.lstTimeCard.SelectedItem
            If MessageBox.Show("Are you sure you want to delete the item '" & varItem & "'?", "TimeCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Removes by index, so among identical lines the selected one goes.
                timecard.lstTimeCard.Items.RemoveAt(timecard.lstTimeCard.SelectedIndex)
            End If
        End If
    End Sub

    Sub LoadLog()
        Dim varReadLog As String
        ' No runs ExportLog before loading; Cancel loads nothing.
        Dim varAnswer As DialogResult = MessageBox.Show("Do you want to close the currently open log without saving?", "TimeCard", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Yes discards the current list. No first offers ExportLog, which can itself be declined,
        ' and then loads the same way.
        If varAnswer = Windows.Forms.DialogResult.Yes Then
            If TimeCardSettings.dlgLoadLog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                timecard.lstTimeCard.Items.Clear()
                ' The loaded file becomes the save target, so the next export overwrites the file
                ' that was opened.
                varSaveTo = TimeCardSettings.dlgLoadLog.FileName
                varLoadFrom = TimeCardSettings.dlgLoadLog.FileName
                TimeCardSettings.txtSaveTo.Text = TimeCardSettings.dlgLoadLog.FileName
                ' ReadLine returns Nothing at end of file, which ends the loop; each line becomes
                ' one item.
                Dim SR As New StreamReader(varLoadFrom)
                varReadLog = SR.ReadLine()
                While Not varReadLog Is Nothing
                    timecard.lstTimeCard.Items.Add(varReadLog)
                    varReadLog = SR.ReadLine()
                End While
                SR.Close()
                SR.Dispose()
            End If
        ElseIf varAnswer = Windows.Forms.DialogResult.No Then
            ExportLog()
            If TimeCardSettings.dlgLoadLog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                timecard.lstTimeCard.Items.Clear()
                varSaveTo = TimeCardSettings.dlgLoadLog.FileName
                varLoadFrom = TimeCardSettings.dlgLoadLog.FileName
                TimeCardSettings.txtSaveTo.Text = TimeCardSettings.dlgLoadLog.FileName
                Dim SR As New StreamReader(varLoadFrom)
                varReadLog = SR.ReadLine()
                While Not varReadLog Is Nothing
                    timecard.lstTimeCard.Items.Add(varReadLog)
                    varReadLog = SR.ReadLine()
                End While
                SR.Close()
                SR.Dispose()
            End If

        End If

    End Sub
    Sub LoadLogFirst()
        ' Reads the stored path, not varSaveTo; an empty value or a missing file leaves the list
        ' unchanged.
        varLoadFrom = My.Computer.Registry.GetValue(c_strKeyName, "SavePath", "")
        If varLoadFrom <> "" AndAlso File.Exists(varLoadFrom) Then
            ' The reader is opened before Clear, so if opening fails the list is left as it was.
            Dim SR As New StreamReader(varLoadFrom)
            timecard.lstTimeCard.Items.Clear()
            Dim varReadLog As String
            varReadLog = SR.ReadLine()
            While Not varReadLog Is Nothing
                timecard.lstTimeCard.Items.Add(varReadLog)
                varReadLog = SR.ReadLine()
            End While
            SR.Close()
            SR.Dispose()
        End If
    End Sub


    Sub ExitProtocol()
        ' Saving is offered before the exit question, so a log may be written even when the user
        ' then declines to exit.
        ExportLog()
        If MessageBox.Show("Are you sure you want to exit TimeCard?", "TimeCard", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            timecard.Close()
        End If
    End Sub


End Module

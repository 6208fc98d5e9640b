''' <summary>
''' Exercises the log list: adding a note, deleting the selected line, loading a log file and saving
''' the list, each through a button and its menu item or shortcut. Every start writes the given
''' lines to a fresh save path. The tests queue answers in the order the dialogs appear, then
''' compare the recorded prompts, the list and the files on disk.
''' </summary>
Public Class LogTests
    ''' <summary>
    ''' The question asked before a load replaces the list; it appears once for each load attempt.
    ''' </summary>
    Private Const c_strClose As String = "Do you want to close the currently open log without saving?"

    <Fact>
    Public Sub AddNoteAddsTheTextUnlessThereIsNone()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       ' "a note|OK" types the text before pressing OK. The second OK leaves the
                       ' box empty, so the third answer meets the no-text warning, and only one
                       ' line is added.
                       Answer("a note|OK", "OK", "OK")
                       varWindow.btnAddNote.PerformClick()
                       varWindow.AddNoteToolStripMenuItem.PerformClick()
                       Assert.Equal({"TimeCard", "TimeCard", "You did not enter any text."}, varPrompts)
                       Assert.Equal({"a note"}, varWindow.lstTimeCard.Items.Cast(Of String)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedLineOnlyOnYes()
        RunProgram({"a", "b", "a"},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       ' With nothing selected, delete shows no dialog, so both recorded prompts
                       ' come from the later clicks.
                       varWindow.btnDeleteItem.PerformClick()
                       ' Index 2 is the second "a", so the confirmed delete must remove that line
                       ' and keep the first "a" ahead of "b".
                       varWindow.lstTimeCard.SelectedIndex = 2
                       Answer("No")
                       varWindow.btnDeleteItem.PerformClick()
                       Answer("Yes")
                       varWindow.DeleteLogItemToolStripMenuItem.PerformClick()
                       Assert.Equal({"Are you sure you want to delete the item 'a'?", "Are you sure you want to delete the item 'a'?"}, varPrompts)
                       Assert.Equal({"a", "b"}, varWindow.lstTimeCard.Items.Cast(Of String)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub LoadReplacesTheListOnYesSavesFirstOnNoAndCancelKeepsIt()
        RunProgram({"old"},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       Dim varOther As String = varLogPath & ".other.txt"
                       File.WriteAllLines(varOther, {"x", "", "y"})
                       varWindow.lstTimeCard.Items.Add("new")
                       ' Cancel on the close question keeps the list as it is, including the added
                       ' line that was never saved.
                       Answer("Cancel")
                       varWindow.btnLoadLog.PerformClick()
                       Assert.Equal({"old", "new"}, varWindow.lstTimeCard.Items.Cast(Of String)())
                       Answer("Cancel")
                       ' Ctrl+L, as the window hands a key press to its menu
                       GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(varWindow, {Message.Create(varWindow.Handle, &H100, New IntPtr(Keys.L), IntPtr.Zero), Keys.Control Or Keys.L})
                       ' No leads to the save question, and Yes writes the list to the current
                       ' path. The open dialog then loads the other file, whose blank middle line
                       ' must survive, and the save path moves to that file.
                       Answer("No", "Yes", varOther & "|Open")
                       varWindow.btnLoadLog.PerformClick()
                       Assert.Equal({"old", "new"}, File.ReadAllLines(varLogPath))
                       Assert.Equal({"x", "", "y"}, varWindow.lstTimeCard.Items.Cast(Of String)())
                       Assert.Equal(varOther, varSaveTo)
                       ' Yes skips saving and goes straight to the file chooser. Loading the first
                       ' file again restores its two lines and makes it the save path once more.
                       Answer("Yes", varLogPath & "|Open")
                       varWindow.LoadLogToolStripMenuItem.PerformClick()
                       File.Delete(varOther)
                       Assert.Equal({c_strClose, c_strClose, c_strClose, "Save log to " & varLogPath & " and overwrite old file?", "Load a TimeCard Log...", c_strClose, "Load a TimeCard Log..."}, varPrompts)
                       Assert.Equal({"old", "new"}, varWindow.lstTimeCard.Items.Cast(Of String)())
                       Assert.Equal(varLogPath, varSaveTo)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheListToTheSavePathAnotherChosenOneOrTheDefault()
        RunProgram({"a", "", "b"},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       Dim varOther As String = varLogPath & ".other.txt"
                       ' The export's dialogs use these answers in order, declining the current
                       ' path and choosing another file. That file must receive all three lines,
                       ' the blank one included.
                       Answer("No", "Yes", varOther & "|Save", "Yes")
                       varWindow.btnExport.PerformClick()
                       Assert.Equal({"a", "", "b"}, File.ReadAllLines(varOther))
                       File.Delete(varOther)
                       ' With both the module path and the stored SavePath empty, saving falls
                       ' back to timecardlog.txt in the program folder and stores that path.
                       varSaveTo = ""
                       Microsoft.Win32.Registry.SetValue(c_strKeyName, "SavePath", "")
                       Dim varDefault As String = AppDomain.CurrentDomain.BaseDirectory & "timecardlog.txt"
                       Answer("Yes")
                       varWindow.SaveLogToolStripMenuItem.PerformClick()
                       Assert.Equal(varDefault, Microsoft.Win32.Registry.GetValue(c_strKeyName, "SavePath", ""))
                       Assert.Equal({"a", "", "b"}, File.ReadAllLines(varDefault))
                       File.Delete(varDefault)
                   End Sub)
    End Sub
End Class

''' <summary>
''' Checks that the settings window changes the user name and the save path only when it is closed
''' with OK. Cancel leaves the module path, the stored registry values and the window's user label
''' as they were, while OK applies all of them. An empty path on OK stores the default log file in
''' the program folder instead.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsStoreNameAndPathOnlyOnOk()
        RunProgram({},
                   Sub()
                       Dim varWindow As timecard = My.Forms.timecard
                       Dim varOther As String = varLogPath & ".other.txt"
                       varWindow.btnSettings.PerformClick()
                       My.Forms.TimeCardSettings.txtUser.Text = "Someone"
                       Answer(varOther & "|Save")
                       ' Browsing opens the save dialog, and the queued answer fills in the other
                       ' path; each browse adds one "Set Save Location..." prompt.
                       My.Forms.TimeCardSettings.btnSaveTo.PerformClick()
                       ' Cancel must discard both the typed name and the browsed path.
                       My.Forms.TimeCardSettings.btnCancel.PerformClick()
                       Assert.Equal(varLogPath, varSaveTo)
                       Assert.Equal(varLogPath, Microsoft.Win32.Registry.GetValue(c_strKeyName, "SavePath", ""))
                       Assert.Equal(c_strUser, Microsoft.Win32.Registry.GetValue(c_strKeyName, "User", ""))
                       Assert.Equal(c_strUser, varWindow.lblUser.Text)
                       varWindow.SettingsToolStripMenuItem.PerformClick()
                       My.Forms.TimeCardSettings.txtUser.Text = "Someone"
                       Answer(varOther & "|Save")
                       My.Forms.TimeCardSettings.btnSaveTo.PerformClick()
                       My.Forms.TimeCardSettings.btnOK.PerformClick()
                       Assert.Equal(varOther, varSaveTo)
                       Assert.Equal(varOther, Microsoft.Win32.Registry.GetValue(c_strKeyName, "SavePath", ""))
                       Assert.Equal("Someone", Microsoft.Win32.Registry.GetValue(c_strKeyName, "User", ""))
                       Assert.Equal("Someone", varWindow.lblUser.Text)
                       varWindow.btnSettings.PerformClick()
                       ' An emptied path box is the case that falls back to the default file.
                       My.Forms.TimeCardSettings.txtSaveTo.Text = ""
                       My.Forms.TimeCardSettings.btnOK.PerformClick()
                       Assert.Equal(AppDomain.CurrentDomain.BaseDirectory & "timecardlog.txt", Microsoft.Win32.Registry.GetValue(c_strKeyName, "SavePath", ""))
                       Assert.Equal({"Set Save Location...", "Set Save Location..."}, varPrompts)
                   End Sub)
    End Sub
End Class

''' <summary>
''' Checks the window right after start: it is visible, clocked out, and shows the stored user and
''' the lines of the stored log file. When that file does not exist, it shows an empty list.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsClockedOutUserAndStoredLog()
        RunProgram({"first line", "second line"},
                   Sub()
                       Assert.True(My.Forms.timecard.Visible)
                       Assert.Equal("--CLOCKED OUT--", My.Forms.timecard.lblTimeCardStatus.Text)
                       Assert.Equal(c_strUser, My.Forms.timecard.lblUser.Text)
                       Assert.Equal({"first line", "second line"}, My.Forms.timecard.lstTimeCard.Items.Cast(Of String)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutStoredLogFileShowsEmptyList()
        ' Nothing makes the runner skip writing the file, so the stored save path points to no
        ' file.
        RunProgram(Nothing,
                   Sub()
                       Assert.True(My.Forms.timecard.Visible)
                       Assert.Empty(My.Forms.timecard.lstTimeCard.Items)
                   End Sub)
    End Sub
End Class

Namespace My
    ''' <summary>
    ''' The start: the default instance of the timecard form is the main form, so the program ends
    ''' when that form closes.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TimeCard.timecard
        End Sub
    End Class
End Namespace

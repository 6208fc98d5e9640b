''' <summary>
''' Keeps two settings, the user name and the log file path, in the registry key the module defines.
''' On load, the form fills its text boxes from that key and applies DefaultSaveSet. OK writes both
''' boxes back, rereads them into varUserName and varSaveTo, shows the name on the main form and
''' calls DefaultSaveSet. If the path box was cleared, the default log file beside the application
''' is stored. Cancel closes without writing. The form's save and load dialogs are also driven by
''' ExportLog and LoadLog.
''' </summary>
Public Class TimeCardSettings

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Computer.Registry.SetValue(c_strKeyName, "User", txtUser.Text)
        My.Computer.Registry.SetValue(c_strKeyName, "SavePath", txtSaveTo.Text)
        varUserName = My.Computer.Registry.GetValue(c_strKeyName, "User", "")
        varSaveTo = My.Computer.Registry.GetValue(c_strKeyName, "SavePath", "")
        TimeCard.lblUser.Text = varUserName
        DefaultSaveSet()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub TimeCardSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUser.Text = My.Computer.Registry.GetValue(c_strKeyName, "User", "")
        txtSaveTo.Text = My.Computer.Registry.GetValue(c_strKeyName, "SavePath", "")
        DefaultSaveSet()


    End Sub

    Private Sub btnSaveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTo.Click
        If dlgSaveLocation.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Changes only the box; OK stores it and makes it the save path, Cancel leaves both as
            ' they were.
            txtSaveTo.Text = dlgSaveLocation.FileName
        End If
    End Sub
End Class

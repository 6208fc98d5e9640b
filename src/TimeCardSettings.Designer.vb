<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeCardSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeCardSettings))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblUserNameForm = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.btnSaveTo = New System.Windows.Forms.Button()
        Me.dlgSaveLocation = New System.Windows.Forms.SaveFileDialog()
        Me.txtSaveTo = New System.Windows.Forms.TextBox()
        Me.lblSaveTo = New System.Windows.Forms.Label()
        Me.dlgLoadLog = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(68, 231)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(149, 231)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblUserNameForm
        '
        Me.lblUserNameForm.AutoSize = True
        Me.lblUserNameForm.Location = New System.Drawing.Point(12, 44)
        Me.lblUserNameForm.Name = "lblUserNameForm"
        Me.lblUserNameForm.Size = New System.Drawing.Size(63, 13)
        Me.lblUserNameForm.TabIndex = 2
        Me.lblUserNameForm.Text = "User Name:"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(81, 41)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(199, 20)
        Me.txtUser.TabIndex = 3
        '
        'btnSaveTo
        '
        Me.btnSaveTo.Location = New System.Drawing.Point(82, 139)
        Me.btnSaveTo.Name = "btnSaveTo"
        Me.btnSaveTo.Size = New System.Drawing.Size(129, 23)
        Me.btnSaveTo.TabIndex = 4
        Me.btnSaveTo.Text = "Set Save Location"
        Me.btnSaveTo.UseVisualStyleBackColor = True
        '
        'dlgSaveLocation
        '
        Me.dlgSaveLocation.Filter = "Text Files (*.txt)|*.txt"
        Me.dlgSaveLocation.Title = "Set Save Location..."
        '
        'txtSaveTo
        '
        Me.txtSaveTo.Location = New System.Drawing.Point(14, 113)
        Me.txtSaveTo.Name = "txtSaveTo"
        Me.txtSaveTo.Size = New System.Drawing.Size(265, 20)
        Me.txtSaveTo.TabIndex = 5
        '
        'lblSaveTo
        '
        Me.lblSaveTo.AutoSize = True
        Me.lblSaveTo.Location = New System.Drawing.Point(88, 97)
        Me.lblSaveTo.Name = "lblSaveTo"
        Me.lblSaveTo.Size = New System.Drawing.Size(117, 13)
        Me.lblSaveTo.TabIndex = 6
        Me.lblSaveTo.Text = "Save TimeCard Log To"
        '
        'dlgLoadLog
        '
        Me.dlgLoadLog.Filter = "Text Files (*.txt)|*.txt"
        Me.dlgLoadLog.Title = "Load a TimeCard Log..."
        '
        'TimeCardSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lblSaveTo)
        Me.Controls.Add(Me.txtSaveTo)
        Me.Controls.Add(Me.btnSaveTo)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblUserNameForm)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TimeCardSettings"
        Me.Text = "TimeCardSettings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblUserNameForm As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveTo As System.Windows.Forms.Button
    Friend WithEvents dlgSaveLocation As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtSaveTo As System.Windows.Forms.TextBox
    Friend WithEvents lblSaveTo As System.Windows.Forms.Label
    Friend WithEvents dlgLoadLog As System.Windows.Forms.OpenFileDialog
End Class

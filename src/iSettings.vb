Public Class iSettings
    Private Sub iSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.Ayarlar()
    End Sub

    Private Sub iSettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is only hidden: every save in Form1 and in the meeting dialogs reads the
        ' backup settings from this instance. Unsaved changes are dropped by reading them again.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            CheckBox1.Checked = False
            Form1.Ayarlar()
            Form1.Enabled = True
            Me.Hide()
        End If
    End Sub

    Sub Auto()
        Me.Activate()
        CheckBox1.Select()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        SaveSetting("iContacts", "AutoBackup", "Enable", CheckBox1.Checked)
        SaveSetting("iContacts", "AutoBackup", "ABT1", ABT1.Text)
        SaveSetting("iContacts", "AutoBackup", "ABT2", ABT2.Text)
        SaveSetting("iContacts", "StoragePath", "StoragePath", StoragePath.Text)
        Form1.AutoBackupInfo()
        If CheckBox1.Checked = True Then
            Form1.BackupKlasor()
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class

Public Class SaveUserParameters


    Private Sub Confirm_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Confirm_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        'Set Command bit
        Command.CommandCode = 10303 ' enable user settings to be overwritten.
        ' Set the flag only after Command.CommandCode holds the new code.
        Command.NewCommandFlag = 1

        'system no longer needs parameter changed?
        MainForm.ParametersHaveChanged = 0

        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel queues no command and leaves ParametersHaveChanged untouched.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

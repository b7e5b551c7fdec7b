''' <summary>
''' Confirm stores command code 10101 and raises Command.NewCommandFlag, so MainForm's next timer
''' tick writes that command to an open serial port and clears the flag; Cancel closes without
''' queuing anything.
''' </summary>
Public Class LoadDefaultParameters

    Private Sub Confirm_Button_Click(sender As System.Object, e As System.EventArgs) Handles Confirm_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Command.CommandCode = 10101     'set command.CommandCode to default parameters id
        Command.NewCommandFlag = 1          'raise command ready flag
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

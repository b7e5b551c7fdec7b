''' <summary>
''' Closes itself and reports the user's choice through DialogResult: Yes for Save, No for Exit.
''' </summary>
Public Class SaveChangedParameters

    Private Sub Exit_GUI_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exit_GUI_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub Save_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Button.Click
        ' The result is set before Close so the caller can read the choice afterwards.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub
End Class

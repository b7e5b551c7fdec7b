''' <summary>
''' Dialog that only closes on OK; MainForm's timer tick fills its firmware version label.
''' </summary>
Public Class About

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class

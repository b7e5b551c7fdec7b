' Stand-in for the Click event of NumericUpDown, which Mono's Windows Forms never raises: there a
' click on the arrows or the box reaches only the child controls they are made of. On Mono, a
' message filter raises the NumericUpDown's own Click when the left button is released over one of
' its children, as the .NET Framework does; on the .NET Framework it does nothing.
Imports System.Reflection

Friend Class MonoNumericUpDownClicks
    Implements IMessageFilter

    Private Const WM_LBUTTONUP As Integer = &H202
    Private Shared ReadOnly RaiseClick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)

    Friend Shared Sub Start()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Application.AddMessageFilter(New MonoNumericUpDownClicks())
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = WM_LBUTTONUP Then
            Dim clicked As Control = Control.FromHandle(m.HWnd)
            If clicked IsNot Nothing AndAlso TypeOf clicked.Parent Is NumericUpDown Then RaiseClick.Invoke(clicked.Parent, {EventArgs.Empty})
        End If
        Return False
    End Function
End Class

''' <summary>
''' Runs an action on a control from any thread: handlers of sockets and multicast receivers call
''' it, so the action is marshalled to the control's UI thread when needed.
''' </summary>
Module ControlInvoke

    Public Sub InvokeControlAction(Of T As Control)(ByVal controllo As T, ByVal azione As Action(Of T))
        If controllo.InvokeRequired Then
            controllo.Invoke(New MethodInvoker(Sub() azione(controllo)))
        Else
            azione(controllo)
        End If
    End Sub

End Module

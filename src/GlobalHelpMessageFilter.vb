''' <summary>
''' Intercepts application messages before they are dispatched in order to open help. Both WM_HELP
''' messages and unmodified F1 key-down messages are traced back to the control that owns the target
''' window, logged, and passed to GlobalHelpLauncher.ShowCurrentHelp. All other messages pass
''' through untouched.
''' </summary>
Public Class GlobalHelpMessageFilter
    Implements IMessageFilter

    Private Const WmKeyDown As Integer = &H100
    Private Const WmSysKeyDown As Integer = &H104
    Private Const WmHelp As Integer = &H53

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = WmHelp Then
            Dim helpControl = ResolveMessageControl(m.HWnd)
            Call GlobalErrorHandler.LogMessage("WM_HELP captured for " + If(helpControl Is Nothing, "unknown", helpControl.GetType.FullName), NameOf(PreFilterMessage), NameOf(GlobalHelpMessageFilter) + ".vb")
            Call GlobalHelpLauncher.ShowCurrentHelp(helpControl)
            ' Returning True consumes the message, so no control or form also handles it.
            Return True
        End If

        If m.Msg <> WmKeyDown AndAlso m.Msg <> WmSysKeyDown Then Return False
        If m.WParam.ToInt32 <> CInt(Keys.F1) Then Return False
        ' If Shift, Ctrl or Alt is held with F1, the message goes to normal dispatch.
        If Control.ModifierKeys <> Keys.None Then Return False

        Dim f1Control = ResolveMessageControl(m.HWnd)
        Call GlobalErrorHandler.LogMessage("F1 key message captured for " + If(f1Control Is Nothing, "unknown", f1Control.GetType.FullName), NameOf(PreFilterMessage), NameOf(GlobalHelpMessageFilter) + ".vb")
        Call GlobalHelpLauncher.ShowCurrentHelp(f1Control)
        Return True
    End Function

    ''' <summary>
    ''' Tries the child-handle lookup first and then the direct handle lookup, ignoring exceptions
    ''' from either. When neither finds a control, ShowCurrentHelp gets Nothing.
    ''' </summary>
    Private Function ResolveMessageControl(ByVal windowHandle As IntPtr) As Control
        Dim resolvedControl As Control = Nothing

        Try
            resolvedControl = Control.FromChildHandle(windowHandle)
        Catch
        End Try

        If resolvedControl Is Nothing Then
            Try
                resolvedControl = Control.FromHandle(windowHandle)
            Catch
            End Try
        End If

        Return resolvedControl
    End Function
End Class

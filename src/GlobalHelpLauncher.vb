' Sends F1 and topic-based help requests from anywhere in this WinForms application to a browser
' page. Help can be triggered through a message filter added once, through KeyDown and
' HelpRequested handlers attached to every open form on each idle pass, and through a process-wide
' low-level keyboard hook that swallows a bare F1 while this process owns the foreground window.
' All of these routes end in ShowCurrentHelp, which finds the focused control, walks its parents
' up to the nearest form, and turns each control name into a lowercase hyphenated segment under a
' configurable base URL. Topic calls instead map an enum value to a page under a second
' configurable base. Initialize is called before any help is opened, and later calls only wire up
' newly opened forms.
Imports System.Collections.Generic
Imports System.Configuration
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows.Forms

Module GlobalHelpLauncher
    ''' <summary>
    ''' Both keys are read from appSettings, and their values are used with spaces and trailing
    ''' slashes trimmed.
    ''' </summary>
    Private Const HelpPathBaseUrlSettingKey As String = "GlobalHelpPathBaseUrl"
    Private Const LegacyHelpBaseUrlSettingKey As String = "GlobalLegacyHelpBaseUrl"
    Private Const DefaultHelpPathBaseUrl As String = "http://help.brilelio.in/pwin"
    Private Const DefaultLegacyHelpBaseUrl As String = "http://help.brilelio.in/WindowsApp/Pms_Gst_Exe/HtmlPublic"
    ''' <summary>
    ''' Win32 hook id for a low-level keyboard hook.
    ''' </summary>
    Private Const WhKeyboardLl As Integer = 13
    ''' <summary>
    ''' Win32 key-down message ids; WM_SYSKEYDOWN covers keys pressed with Alt or F10-style system
    ''' input.
    ''' </summary>
    Private Const WmKeyDown As Integer = &H100
    Private Const WmSysKeyDown As Integer = &H104
    Private helpFilterRegistered As Boolean
    Private idleHookRegistered As Boolean
    ''' <summary>
    ''' Window handles of forms that already have the help handlers, so each handle is wired only
    ''' once; entries are never removed.
    ''' </summary>
    Private ReadOnly hookedForms As New HashSet(Of IntPtr)
    Private keyboardHookHandle As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Held in a field so the garbage collector cannot collect the delegate while the native hook
    ''' still calls through it.
    ''' </summary>
    Private keyboardHookProc As LowLevelKeyboardProc

    Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    <StructLayout(LayoutKind.Sequential)>
    Private Structure KbdLlHookStruct
        Public vkCode As UInteger
        Public scanCode As UInteger
        Public flags As UInteger
        Public time As UInteger
        Public dwExtraInfo As IntPtr
    End Structure

    <DllImport("user32.dll", EntryPoint:="SetWindowsHookEx", SetLastError:=True)>
    Private Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As UInteger) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="CallNextHookEx", SetLastError:=True)>
    Private Function CallNextHookEx(ByVal hhk As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="GetForegroundWindow", SetLastError:=True)>
    Private Function GetForegroundWindow() As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId", SetLastError:=True)>
    Private Function GetWindowThreadProcessId(ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As UInteger
    End Function

    <DllImport("kernel32.dll", EntryPoint:="GetModuleHandle", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Function GetModuleHandle(ByVal lpModuleName As String) As IntPtr
    End Function

    Private NotInheritable Class HelpContext
        Public Property HelpUrl As String
        Public Property StatusText As String
    End Class

    ''' <summary>
    ''' Can be called repeatedly: the first call adds the filter, the idle handler and the hook, and
    ''' later calls only sweep the open forms for new ones.
    ''' </summary>
    Public Sub Initialize()
        If helpFilterRegistered Then
            EnsureGlobalHelpHooks()
            Return
        End If

        Application.AddMessageFilter(New GlobalHelpMessageFilter())
        helpFilterRegistered = True

        If Not idleHookRegistered Then
            AddHandler Application.Idle, AddressOf OnApplicationIdle
            idleHookRegistered = True
        End If

        InitializeKeyboardHook()
        EnsureGlobalHelpHooks()
    End Sub

    ''' <summary>
    ''' Failures are logged and never reach the caller, so a broken help link cannot crash the
    ''' calling screen.
    ''' </summary>
    Public Sub ShowHelpTopic(ByVal topic As GlobalHelpTopic)
        Try
            Initialize()

            Dim helpUrl As String = ResolveTopicUrl(topic)
            GlobalErrorHandler.LogMessage(
                "Opening mapped help topic " & topic.ToString() & " -> " & helpUrl,
                "ShowHelpTopic",
                "GlobalHelpLauncher.vb")
            OpenUrl(helpUrl)
        Catch ex As Exception
            GlobalErrorHandler.LogMessage(
                "Open mapped help topic failed: " & ex.Message,
                "ShowHelpTopic",
                "GlobalHelpLauncher.vb")
        End Try
    End Sub

    Public Sub ShowLegacyTopicId(ByVal legacyTopicId As Integer)
        Dim topic As GlobalHelpTopic

        ' Legacy ids with no mapping fall back to the PMS entry section page instead of doing
        ' nothing.
        If GlobalHelpTopicRegistry.TryResolveTopicFromLegacyTopicId(legacyTopicId, topic) Then
            ShowHelpTopic(topic)
            Return
        End If

        ShowHelpTopic(GlobalHelpTopic.PmsEntrySectionHelp)
    End Sub

    ''' <summary>
    ''' With no argument, the target is whatever control holds focus when the call runs.
    ''' </summary>
    Public Sub ShowCurrentHelp(Optional ByVal sourceControl As Control = Nothing)
        Try
            Initialize()

            Dim helpContext As HelpContext = BuildHelpContext(sourceControl)

            GlobalErrorHandler.LogMessage(
                helpContext.StatusText,
                "ShowCurrentHelp",
                "GlobalHelpLauncher.vb")
            OpenUrl(helpContext.HelpUrl)
        Catch ex As Exception
            GlobalErrorHandler.LogMessage(
                "Global F1 help failed: " & ex.Message,
                "ShowCurrentHelp",
                "GlobalHelpLauncher.vb")
        End Try
    End Sub

    ''' <summary>
    ''' When a non-form control is passed, it is the focus and its own form is the owner. When
    ''' nothing or a form is passed, focus is found by searching the active form, and the owner is
    ''' the passed form or else the focused control's form.
    ''' </summary>
    Private Function BuildHelpContext(ByVal sourceControl As Control) As HelpContext
        Dim focusedControl As Control = Nothing
        Dim activeForm As Form = Nothing

        If sourceControl Is Nothing OrElse TypeOf sourceControl Is Form Then
            focusedControl = ResolveFocusedControl()
            activeForm = TryCast(sourceControl, Form)
            If activeForm Is Nothing Then
                activeForm = ResolveOwningForm(focusedControl)
            End If
        Else
            focusedControl = sourceControl
            activeForm = ResolveOwningForm(focusedControl)
        End If

        If focusedControl Is Nothing AndAlso sourceControl IsNot Nothing AndAlso Not TypeOf sourceControl Is Form Then
            focusedControl = sourceControl
        End If

        If activeForm Is Nothing Then
            activeForm = ResolveOwningForm(focusedControl)
        End If

        ' The URL depends only on the focused control's chain of names; the status fields exist
        ' only for the log line.
        Dim exactPathSegments = BuildExactPathSegments(focusedControl)
        Dim helpUrl As String = BuildExactHelpUrl(exactPathSegments)

        Dim statusParts As New List(Of String)
        statusParts.Add("Current help context")
        statusParts.Add("Active Form : " & GetDisplayName(activeForm))
        statusParts.Add("Focused Control : " & GetDisplayName(focusedControl))
        statusParts.Add("Focused Type : " & GetControlTypeName(focusedControl))
        statusParts.Add("Path : " & GetPathText(exactPathSegments))
        statusParts.Add("Help URL : " & helpUrl)

        Dim result As New HelpContext
        result.HelpUrl = helpUrl
        ' A resulting log line looks like "Current help context | Active Form : frmsales | ... |
        ' Help URL : base/frmsales/txtqty/".
        result.StatusText = String.Join(" | ", statusParts.ToArray())
        Return result
    End Function

    ''' <summary>
    ''' Collects the chain from the control up to and including its first Form, then pops the stack
    ''' so the form comes first. For example, txtQty inside pnlTop on frmSales gives frmsales,
    ''' pnltop, txtqty. Unnamed controls and repeated names drop out.
    ''' </summary>
    Private Function BuildExactPathSegments(ByVal focusedControl As Control) As List(Of String)
        Dim segments As New List(Of String)
        Dim seenSegments As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim parents As New Stack(Of Control)
        Dim currentControl As Control = focusedControl

        Do While currentControl IsNot Nothing
            parents.Push(currentControl)
            ' A screen shown inside the main window's panel is still its own form, so the walk
            ' stops there.
            If TypeOf currentControl Is Form Then Exit Do
            currentControl = currentControl.Parent
        Loop

        Do While parents.Count > 0
            AddNormalizedSegment(
                segments,
                seenSegments,
                GetFocusPathSegment(parents.Pop()))
        Loop

        Return segments
    End Function

    ''' <summary>
    ''' UseShellExecute hands the URL to the shell so the default browser opens it; a blank URL
    ''' opens nothing.
    ''' </summary>
    Private Sub OpenUrl(ByVal helpUrl As String)
        If String.IsNullOrWhiteSpace(helpUrl) Then
            Return
        End If

        Dim startInfo As New ProcessStartInfo(helpUrl)
        startInfo.UseShellExecute = True
        Process.Start(startInfo)
    End Sub

    ''' <summary>
    ''' Form.ActiveForm is Nothing when another application is active, so the first open form that
    ''' still contains focus is used instead. In an MDI parent, the search moves into the active
    ''' child when the child holds focus.
    ''' </summary>
    Private Function ResolveFocusedControl() As Control
        Dim activeForm As Form = Form.ActiveForm
        If activeForm Is Nothing Then
            For Each openForm As Form In Application.OpenForms
                If openForm IsNot Nothing AndAlso openForm.ContainsFocus Then
                    activeForm = openForm
                    Exit For
                End If
            Next
        End If

        If activeForm Is Nothing Then
            Return Nothing
        End If

        If activeForm.IsMdiContainer AndAlso activeForm.ActiveMdiChild IsNot Nothing AndAlso activeForm.ActiveMdiChild.ContainsFocus Then
            activeForm = activeForm.ActiveMdiChild
        End If

        Return GetDeepFocusedControl(activeForm)
    End Function

    ''' <summary>
    ''' Follows ActiveControl through nested containers first, then any child that contains focus,
    ''' and returns the deepest control reached. If nothing deeper holds focus, the root itself is
    ''' returned.
    ''' </summary>
    Private Function GetDeepFocusedControl(ByVal rootControl As Control) As Control
        If rootControl Is Nothing Then
            Return Nothing
        End If

        Dim container As ContainerControl = TryCast(rootControl, ContainerControl)

        If container IsNot Nothing AndAlso container.ActiveControl IsNot Nothing Then
            Return GetDeepFocusedControl(container.ActiveControl)
        End If

        For Each child As Control In rootControl.Controls
            If child IsNot Nothing AndAlso child.ContainsFocus Then
                Return GetDeepFocusedControl(child)
            End If
        Next

        Return rootControl
    End Function

    ''' <summary>
    ''' With no control to look up from, the application's active form is the best available owner.
    ''' </summary>
    Private Function ResolveOwningForm(ByVal sourceControl As Control) As Form
        If sourceControl Is Nothing Then
            Return Form.ActiveForm
        End If

        Return sourceControl.FindForm()
    End Function

    ''' <summary>
    ''' Runs the sweep on every idle pass so forms opened after Initialize also get F1 handling.
    ''' </summary>
    Private Sub OnApplicationIdle(ByVal sender As Object, ByVal e As EventArgs)
        EnsureGlobalHelpHooks()
    End Sub

    Private Sub EnsureGlobalHelpHooks()
        For Each openForm As Form In Application.OpenForms
            AttachGlobalHelpHandlers(openForm)
        Next
    End Sub

    ''' <summary>
    ''' Wires one form for F1, running on the form's own UI thread. A form whose handle does not
    ''' exist yet is skipped and picked up on a later idle sweep.
    ''' </summary>
    Private Sub AttachGlobalHelpHandlers(ByVal targetForm As Form)
        If targetForm Is Nothing OrElse targetForm.IsDisposed OrElse targetForm.Disposing Then
            Return
        End If

        Dim handleValue As IntPtr

        Try
            If targetForm.InvokeRequired Then
                ' Re-enters this method on the form's thread; the InvalidOperationException catch
                ' covers a handle that is destroyed in the meantime.
                targetForm.BeginInvoke(New Action(Of Form)(AddressOf AttachGlobalHelpHandlers), targetForm)
                Return
            End If
        Catch ex As InvalidOperationException
            Return
        End Try

        If Not targetForm.IsHandleCreated Then
            Return
        End If

        Try
            handleValue = targetForm.Handle
        Catch ex As InvalidOperationException
            Return
        End Try

        ' Keyed by handle rather than by form object, so a second sweep over the same form does
        ' not add duplicate handlers.
        If hookedForms.Contains(handleValue) Then
            Return
        End If

        hookedForms.Add(handleValue)
        ' KeyPreview lets the form see F1 before the focused child control does.
        targetForm.KeyPreview = True
        AddHandler targetForm.KeyDown, AddressOf HandleGlobalHelpKeyDown
        AddHandler targetForm.HelpRequested, AddressOf HandleGlobalHelpRequested
    End Sub

    ''' <summary>
    ''' Only F1 with no Shift, Ctrl or Alt counts. Marking the key handled and suppressed keeps the
    ''' focused control from also reacting to it.
    ''' </summary>
    Private Sub HandleGlobalHelpKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e Is Nothing OrElse e.KeyCode <> Keys.F1 OrElse e.Modifiers <> Keys.None Then
            Return
        End If

        Dim activeForm As Form = TryCast(sender, Form)
        GlobalErrorHandler.LogMessage(
            "Global help key captured from form " & GetDisplayName(activeForm),
            "HandleGlobalHelpKeyDown",
            "GlobalHelpLauncher.vb")
        ShowCurrentHelp(activeForm)
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Marking the event handled stops the default WinForms help processing after this help page
    ''' has been opened.
    ''' </summary>
    Private Sub HandleGlobalHelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs)
        Dim sourceControl As Control = TryCast(sender, Control)
        GlobalErrorHandler.LogMessage(
            "Global help request raised by " & GetDisplayName(sourceControl),
            "HandleGlobalHelpRequested",
            "GlobalHelpLauncher.vb")
        ShowCurrentHelp(sourceControl)

        If hlpevent IsNot Nothing Then
            hlpevent.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Thread id 0 makes the hook global to the desktop. If installation fails it is only logged,
    ''' and the per-form handlers still provide F1.
    ''' </summary>
    Private Sub InitializeKeyboardHook()
        If keyboardHookHandle <> IntPtr.Zero Then
            Return
        End If

        keyboardHookProc = AddressOf KeyboardHookCallback
        Dim moduleHandle As IntPtr = GetModuleHandle(Process.GetCurrentProcess().MainModule.ModuleName)
        keyboardHookHandle = SetWindowsHookEx(WhKeyboardLl, keyboardHookProc, moduleHandle, 0)

        If keyboardHookHandle = IntPtr.Zero Then
            GlobalErrorHandler.LogMessage(
                "Low-level keyboard hook setup failed.",
                "InitializeKeyboardHook",
                "GlobalHelpLauncher.vb")
        End If
    End Sub

    ''' <summary>
    ''' A negative nCode must be passed straight to the next hook. Returning 1 for a captured F1
    ''' swallows the key so that neither this window nor others receive it, which keeps the form
    ''' handlers from opening help a second time.
    ''' </summary>
    Private Function KeyboardHookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        If nCode >= 0 Then
            Dim message As Integer = wParam.ToInt32()

            If message = WmKeyDown OrElse message = WmSysKeyDown Then
                Dim keyboardData As KbdLlHookStruct = DirectCast(
                    Marshal.PtrToStructure(lParam, GetType(KbdLlHookStruct)),
                    KbdLlHookStruct)

                ' Control.ModifierKeys reads the live Shift, Ctrl and Alt state, and the
                ' foreground check keeps F1 pressed in other applications untouched.
                If keyboardData.vkCode = CUInt(Keys.F1) AndAlso Control.ModifierKeys = Keys.None AndAlso IsCurrentAppForegroundWindow() Then
                    QueueGlobalHelpFromKeyboardHook()
                    Return CType(1, IntPtr)
                End If
            End If
        End If

        Return CallNextHookEx(keyboardHookHandle, nCode, wParam, lParam)
    End Function

    ''' <summary>
    ''' Compares the process that owns the foreground window with this one; no foreground window
    ''' counts as not ours.
    ''' </summary>
    Private Function IsCurrentAppForegroundWindow() As Boolean
        Dim foregroundWindow As IntPtr = GetForegroundWindow()

        If foregroundWindow = IntPtr.Zero Then
            Return False
        End If

        Dim processId As Integer
        GetWindowThreadProcessId(foregroundWindow, processId)

        Return processId = Process.GetCurrentProcess().Id
    End Function

    ''' <summary>
    ''' Chooses the active form or the first visible one only as a thread to post to. BeginInvoke
    ''' lets the hook callback return at once, since Windows can skip slow low-level hooks. The help
    ''' itself is resolved later from whatever holds focus then.
    ''' </summary>
    Private Sub QueueGlobalHelpFromKeyboardHook()
        Dim targetForm As Form = Form.ActiveForm

        If targetForm Is Nothing Then
            For Each openForm As Form In Application.OpenForms
                If openForm IsNot Nothing AndAlso openForm.Visible Then
                    targetForm = openForm
                    Exit For
                End If
            Next
        End If

        If targetForm Is Nothing OrElse Not targetForm.IsHandleCreated Then
            Return
        End If

        targetForm.BeginInvoke(New MethodInvoker(
            Sub()
                GlobalErrorHandler.LogMessage(
                    "Low-level F1 captured.",
                    "QueueGlobalHelpFromKeyboardHook",
                    "GlobalHelpLauncher.vb")
                ShowCurrentHelp()
            End Sub))
    End Sub

    ''' <summary>
    ''' Returns the normalized control name, so an unnamed control yields an empty string rather
    ''' than "unknown".
    ''' </summary>
    Private Function GetDisplayName(ByVal controlValue As Control) As String
        If controlValue Is Nothing Then
            Return "unknown"
        End If

        Return GetFocusPathSegment(controlValue)
    End Function

    Private Function GetControlTypeName(ByVal controlValue As Control) As String
        If controlValue Is Nothing Then
            Return "unknown"
        End If

        Return controlValue.GetType().FullName
    End Function

    Private Function GetPathText(ByVal segments As List(Of String)) As String
        If segments Is Nothing OrElse segments.Count = 0 Then
            Return "unknown"
        End If

        Return String.Join(" -> ", segments.ToArray())
    End Function

    ''' <summary>
    ''' The base is given exactly one slash, and a trailing slash is added after the path. For
    ''' example, segments frmsales and txtqty give base/frmsales/txtqty/, and no segments give
    ''' base/.
    ''' </summary>
    Private Function BuildExactHelpUrl(ByVal pathSegments As List(Of String)) As String
        Dim baseUrl As String = GetConfiguredBaseUrl(HelpPathBaseUrlSettingKey, DefaultHelpPathBaseUrl)

        If pathSegments Is Nothing OrElse pathSegments.Count = 0 Then
            Return EnsureTrailingSlash(baseUrl)
        End If

        Return EnsureTrailingSlash(baseUrl) & String.Join("/", pathSegments.ToArray()) & "/"
    End Function

    ''' <summary>
    ''' A topic with no registered page opens the legacy base root.
    ''' </summary>
    Private Function ResolveTopicUrl(ByVal topic As GlobalHelpTopic) As String
        Dim legacyBaseUrl As String = GetConfiguredBaseUrl(LegacyHelpBaseUrlSettingKey, DefaultLegacyHelpBaseUrl)
        Dim pagePath As String = Nothing

        If GlobalHelpTopicRegistry.TryGetTopicPage(topic, pagePath) Then
            Return EnsureTrailingSlash(legacyBaseUrl) & pagePath
        End If

        Return EnsureTrailingSlash(legacyBaseUrl)
    End Function

    ''' <summary>
    ''' A missing or whitespace-only setting falls back to the default, and a configuration read
    ''' error is logged before falling back. Both results drop surrounding spaces and all trailing
    ''' slashes, so "x//" becomes "x".
    ''' </summary>
    Private Function GetConfiguredBaseUrl(ByVal settingKey As String, ByVal defaultValue As String) As String
        Try
            Dim configuredValue As String = ConfigurationManager.AppSettings(settingKey)

            If Not String.IsNullOrWhiteSpace(configuredValue) Then
                Return configuredValue.Trim().TrimEnd("/"c)
            End If
        Catch ex As Exception
            GlobalErrorHandler.LogMessage(
                "Help URL config read failed: " & ex.Message,
                "GetConfiguredBaseUrl",
                "GlobalHelpLauncher.vb")
        End Try

        Return defaultValue.Trim().TrimEnd("/"c)
    End Function

    ''' <summary>
    ''' Collapses any run of trailing slashes to a single one; blank input becomes empty.
    ''' </summary>
    Private Function EnsureTrailingSlash(ByVal baseUrl As String) As String
        If String.IsNullOrWhiteSpace(baseUrl) Then
            Return String.Empty
        End If

        Return baseUrl.TrimEnd("/"c) & "/"
    End Function

    ''' <summary>
    ''' Names are compared case-insensitively, and the first occurrence keeps its place in the path.
    ''' </summary>
    Private Sub AddNormalizedSegment(ByVal segments As List(Of String), ByVal seenSegments As HashSet(Of String), ByVal rawSegment As String)
        Dim normalizedSegment As String = NormalizeSegment(rawSegment)

        If String.IsNullOrWhiteSpace(normalizedSegment) Then
            Return
        End If

        If seenSegments.Contains(normalizedSegment) Then
            Return
        End If

        seenSegments.Add(normalizedSegment)
        segments.Add(normalizedSegment)
    End Sub

    Private Function GetFocusPathSegment(ByVal controlValue As Control) As String
        If controlValue Is Nothing Then
            Return String.Empty
        End If

        Return NormalizeSegment((If(controlValue.Name, String.Empty).Trim()))
    End Function

    ''' <summary>
    ''' Lowercases the name, keeps letters and digits, and turns each run of other characters into
    ''' one hyphen, then trims hyphens at the ends. For example, " Txt Qty__1" becomes "txt-qty-1"
    ''' and "_Name_" becomes "name". Applying it twice gives the same result.
    ''' </summary>
    Private Function NormalizeSegment(ByVal rawValue As String) As String
        If String.IsNullOrWhiteSpace(rawValue) Then
            Return String.Empty
        End If

        Dim builder As New StringBuilder()
        Dim previousWasSeparator As Boolean = False

        For Each ch As Char In rawValue.Trim().ToLowerInvariant()
            If Char.IsLetterOrDigit(ch) Then
                builder.Append(ch)
                previousWasSeparator = False
            ElseIf Not previousWasSeparator Then
                builder.Append("-"c)
                previousWasSeparator = True
            End If
        Next

        Return builder.ToString().Trim("-"c)
    End Function
End Module

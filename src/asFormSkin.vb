''' <summary>
''' Turns its parent form into a borderless, skinned window that the user can drag by its title
''' strip. On load it removes the parent's border, fills the form and shows the parent's caption in
''' lblTitle. Panel4 and lblTitle share one drag state. A mouse-down switches the nine frame panels
''' to the "1" image set, sets bit to 1 and stores the grab point p2. Each mouse-move while bit is 1
''' shifts the form, and mouse-up clears bit and restores the "3" set.
''' </summary>
Public Class asFormSkin
    Dim bit As Int32
    Dim p1 As Point, p2 As Point
    ''' <summary>
    ''' If there is no parent form, each ParentForm statement raises an error that On Error Resume
    ''' Next skips, so only the Dock setting takes effect.
    ''' </summary>
    Private Sub asFormSkin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        Me.ParentForm.FormBorderStyle = FormBorderStyle.None
        Me.Dock = DockStyle.Fill
        ' Any parent-form pixel painted in exactly this colour is drawn transparent, and clicks on
        ' it pass through to the windows behind.
        Me.ParentForm.TransparencyKey = Color.FromArgb(121, 121, 121)
        lblTitle.Text = Me.ParentForm.Text
    End Sub

    ''' <summary>
    ''' Starts a drag: the "1" image set and the white title text mark the frame as active while the
    ''' button is held.
    ''' </summary>
    Private Sub Panel4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseDown
        On Error Resume Next
        Panel4.Cursor = Cursors.Hand
        Panel4.BackgroundImage = My.Resources.top1
        lblTitle.ForeColor = Color.White
        Panel3.BackgroundImage = My.Resources.topleft1
        Panel5.BackgroundImage = My.Resources.topright1

        Panel12.BackgroundImage = My.Resources.left1
        Panel10.BackgroundImage = My.Resources.right1

        Panel8.BackgroundImage = My.Resources.bottomleft1
        Panel7.BackgroundImage = My.Resources.bottom1
        Panel9.BackgroundImage = My.Resources.bottomright1

        ' Setting bit to 1 arms the MouseMove handler, and p2 records where the cursor sat inside
        ' Panel4 at the press; later moves are measured against that point.
        bit = 1
        p1 = Me.ParentForm.Location
        p2 = e.Location
    End Sub

    Private Sub Panel4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseMove
        On Error Resume Next
        ' The form, and Panel4 with it, moves by the cursor's offset from p2, so after each move
        ' the cursor is back at p2 in control coordinates. Example: pressed at (10,5), moved to
        ' (14,8): the form shifts by (4,3), and the next event again measures from (10,5).
        If bit = 1 Then Me.ParentForm.Location += e.Location - p2
    End Sub

    ''' <summary>
    ''' Clearing bit stops further moves; the rest restores the idle "3" image set and black title
    ''' text.
    ''' </summary>
    Private Sub Panel4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseUp
        On Error Resume Next
        bit = 0
        Panel4.Cursor = Cursors.Default
        Panel4.BackgroundImage = My.Resources.top3
        lblTitle.ForeColor = Color.Black
        Panel3.BackgroundImage = My.Resources.topleft3
        Panel5.BackgroundImage = My.Resources.topright3

        Panel12.BackgroundImage = My.Resources.left3
        Panel10.BackgroundImage = My.Resources.right3

        Panel8.BackgroundImage = My.Resources.bottomleft3
        Panel7.BackgroundImage = My.Resources.bottom3
        Panel9.BackgroundImage = My.Resources.bottomright3
    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click

    End Sub

    'Added to fix parent window dragg problem. This is alternative to pannel4 mouse up 
    'Initially appearence mouse event is available in panel4(lblTitle in panel4) for windows dragging. 
    'While we MouseDown, it call only this functions and no other functions envolced.

    Private Sub lblTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        ' Same effect as Panel4_MouseDown, but e.Location is relative to lblTitle, so p2 is in
        ' label coordinates and is matched by lblTitle_MouseMove.
        On Error GoTo ErrHandler
        Panel4.Cursor = Cursors.Hand
        Panel4.BackgroundImage = My.Resources.top1
        lblTitle.ForeColor = Color.White
        Panel3.BackgroundImage = My.Resources.topleft1
        Panel5.BackgroundImage = My.Resources.topright1

        Panel12.BackgroundImage = My.Resources.left1
        Panel10.BackgroundImage = My.Resources.right1

        Panel8.BackgroundImage = My.Resources.bottomleft1
        Panel7.BackgroundImage = My.Resources.bottom1
        Panel9.BackgroundImage = My.Resources.bottomright1

        bit = 1
        p1 = Me.ParentForm.Location
        p2 = e.Location
        Exit Sub

ErrHandler:
        ' The last eight characters of the trace text are logged as the line marker. Because each
        ' pass overwrites mStr, after the loop it holds only the method name of the final stack
        ' frame.
        Dim MyTrace As Object = New StackTrace(Err.GetException, True)
        Dim errLineNumber As String = Strings.Right(MyTrace.ToString, 8)
        Dim mStr As String, Str As System.Diagnostics.StackFrame
        mStr = ""
        For Each Str In MyTrace.GetFrames
            mStr = Str.GetMethod.Name & vbCrLf
        Next

        ' Errors mentioning a locked or non-updatable resource are treated as transient. After
        ' logging, the thread sleeps two seconds and Resume retries the same statement, again each
        ' time the error recurs.
        If (Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update")) Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "asFormSkinSaveErr.txt", "  LN: -" & errLineNumber + Err.Number.ToString + " -Run Time Ex:(" + Err.Description + ")" & " Fun:" & mStr & vbCrLf, True)
            System.Threading.Thread.Sleep(2000)
            Resume
        End If

        ' Any other error is appended to the log file in the startup folder, and Resume Next
        ' continues with the statement after the one that failed.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "asFormSkinSaveErr.txt", "  LN: -" & errLineNumber + Err.Number.ToString + " -Run Time Ex:(" + Err.Description + ")" & " Fun:" & mStr & vbCrLf, True)
        Resume Next
    End Sub

    ''' <summary>
    ''' Applies the same offset rule as Panel4_MouseMove, using coordinates inside lblTitle.
    ''' </summary>
    Private Sub lblTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseMove
        On Error Resume Next
        If bit = 1 Then Me.ParentForm.Location += e.Location - p2
    End Sub

    Private Sub lblTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseUp
        ' Mirrors Panel4_MouseUp for a drag that began on the label.
        On Error GoTo ErrHandler
        bit = 0
        Panel4.Cursor = Cursors.Default
        Panel4.BackgroundImage = My.Resources.top3
        lblTitle.ForeColor = Color.Black
        Panel3.BackgroundImage = My.Resources.topleft3
        Panel5.BackgroundImage = My.Resources.topright3

        Panel12.BackgroundImage = My.Resources.left3
        Panel10.BackgroundImage = My.Resources.right3

        Panel8.BackgroundImage = My.Resources.bottomleft3
        Panel7.BackgroundImage = My.Resources.bottom3
        Panel9.BackgroundImage = My.Resources.bottomright3
        Exit Sub

ErrHandler:
        Dim MyTrace As Object = New StackTrace(Err.GetException, True)
        Dim errLineNumber As String = Strings.Right(MyTrace.ToString, 8)
        Dim mStr As String, Str As System.Diagnostics.StackFrame
        mStr = ""
        For Each Str In MyTrace.GetFrames
            mStr = Str.GetMethod.Name & vbCrLf
        Next

        ' As in lblTitle_MouseDown, locked or update failures retry after a two-second pause,
        ' while other errors are logged and skipped.
        If (Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update")) Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "asFormSkinSaveErr.txt", "  LN: -" & errLineNumber + Err.Number.ToString + " -Run Time Ex:(" + Err.Description + ")" & " Fun:" & mStr & vbCrLf, True)
            System.Threading.Thread.Sleep(2000)
            Resume
        End If

        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "asFormSkinSaveErr.txt", "  LN: -" & errLineNumber + Err.Number.ToString + " -Run Time Ex:(" + Err.Description + ")" & " Fun:" & mStr & vbCrLf, True)
        Resume Next
    End Sub

End Class

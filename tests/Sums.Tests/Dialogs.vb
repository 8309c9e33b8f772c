''' <summary>
''' Answers the modal windows that the program opens (message boxes, GetInput, InputBox and the
''' program's own forms), in turn, the way a user would: a timer on the test's thread finds each
''' new modal window and hands it to the next reply.
''' </summary>
Friend Module Dialogs
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New List(Of Form)
    Private WithEvents Poll As Timer
    ''' <summary>The text of each message box answered, in turn.</summary>
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>Sets the replies to the next modal windows, in turn, in place of any left over.</summary>
    Friend Sub Reply(ParamArray Actions() As Action(Of Form))
        Messages.Clear()
        Replies.Clear()
        For Each Action As Action(Of Form) In Actions
            Replies.Enqueue(Action)
        Next
        If Poll Is Nothing Then Poll = New Timer With {.Interval = 20}
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        If Replies.Count = 0 Then Poll.Stop() : Exit Sub
        For Each Window As Form In Application.OpenForms
            If Window.Modal AndAlso Window.Visible AndAlso Not Answered.Contains(Window) Then
                Answered.Add(Window)
                Replies.Dequeue()(Window)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Presses the button whose text, without its access key, is Name.</summary>
    Friend Function Press(ByVal Name As String) As Action(Of Form)
        Return Sub(Window)
                   Dim Field = Window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   If Field IsNot Nothing Then Messages.Add(CStr(Field.GetValue(Window)))
                   Click(FindControl(Of Button)(Window, Name))
               End Sub
    End Function

    ''' <summary>Types Text into the window's text box and presses OK; Nothing presses Cancel.</summary>
    Friend Function Type(ByVal Text As String) As Action(Of Form)
        Return Sub(Window)
                   If Text Is Nothing Then Click(FindControl(Of Button)(Window, "Cancel")) : Exit Sub
                   FindControl(Of TextBox)(Window).Text = Text
                   Click(FindControl(Of Button)(Window, "OK"))
               End Sub
    End Function

    ''' <summary>The window that the last CloseIt reply closed.</summary>
    Friend LastClosed As Form

    ''' <summary>Closes the window and keeps it in LastClosed.</summary>
    Friend Function CloseIt() As Action(Of Form)
        Return Sub(Window)
                   LastClosed = Window
                   Window.Close()
               End Sub
    End Function

    ''' <summary>Clicks a control, as a user's click on it does.</summary>
    Friend Sub Click(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses Enter in a text box.</summary>
    Friend Sub Enter(ByVal Box As TextBox)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Box, {New KeyPressEventArgs(ControlChars.Cr)})
    End Sub

    ''' <summary>The first control of type T, with the text Name (without its access key) if given.</summary>
    Private Function FindControl(Of T As Control)(ByVal Parent As Control, Optional ByVal Name As String = Nothing) As T
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is T AndAlso (Name Is Nothing OrElse Child.Text.Replace("&", "") = Name) Then Return CType(Child, T)
            Dim Inner As T = FindControl(Of T)(Child, Name)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function
End Module

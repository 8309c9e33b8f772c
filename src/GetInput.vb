Option Strict On

Public Class GetInput

    'Text input, only into label
    'Questype = type of display and validation required
    Private MaxLen As Short         'max length
    Private Rule As Short           'type of expected input as program understands
    ''' <summary>
    ''' Only Initialise sets this, so it must run before the form loads, or LocateSubForm gets
    ''' Nothing.
    ''' </summary>
    Private Cform As Form           'Need to know who called for return

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        LocateSubForm(Cform, Me)        'So we can open close the right forms
       
        Txt_Answer.Text = ""            'Nothing typed yet
        Txt_Answer.Focus()              'Allows us to enter text

    End Sub

    'Question = display for question,  Questype = type of display and validation required, TitleBar is optional
    Public Sub Initialise(ByVal Caller As Form, ByVal Question As String, ByVal MaxLength As Short, ByVal ValidationRule As Short, ByVal ShowRules As Boolean, Optional ByVal TitleBar As String = "")
        Lab_Question.Text = Question
        If TitleBar = "" Then
            Me.Text = MsgBoxTitle & ": " & Question
        Else
            Me.Text = MsgBoxTitle & ": " & TitleBar
        End If

        MaxLen = MaxLength              'Get the params into local variables
        Rule = ValidationRule
        Cform = Caller

        If ShowRules Then
            'Set up the rules label
            Lab_Rules.Text = "Up to" & Str(MaxLen)
            Select Case Rule
                Case Q_Numeric
                    Lab_Rules.Text = Lab_Rules.Text & " numbers"
                Case Q_Alpha
                    Lab_Rules.Text = Lab_Rules.Text & " letters"
                Case Q_AlphaNum, Q_Password
                    Lab_Rules.Text = Lab_Rules.Text & " letters and numbers"

            End Select
        Else
            Lab_Rules.Text = ""
        End If
    End Sub

    'Buffer typed text and validate to max length and allowable characters selected
    Private Sub Txt_Answer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Answer.KeyPress

        ' Control keys such as Backspace pass before the length check, so a full box can still be
        ' edited.
        If Char.IsControl(e.KeyChar) Then Exit Sub      'Allows arrowkeys etc
        ' If Initialise was not called, MaxLen is 0 and every printable key is refused.
        If Len(Txt_Answer.Text) = MaxLen Then           'Make sure not too long
            e.Handled = True : Exit Sub
        End If
        'enter has been pressed
        If e.KeyChar = Chr(13) Then
            e.Handled = True            'Don't let it get in the system
            Q_Answer = Txt_Answer.Text  'Read what was passed to me
            Me.Close()                  'Close ourselves

        End If
        Select Case Rule
            Case Q_Numeric                              'only numbers allowed
                ' IsNumber also accepts numeric symbols such as fractions, which IsLetterOrDigit
                ' in Q_AlphaNum and Q_Password refuses.
                If Char.IsNumber(e.KeyChar) Then Exit Sub
            Case Q_Alpha
                If Char.IsLetter(e.KeyChar) Then Exit Sub  'only letters allowed
            Case Q_AlphaNum, Q_Password
                If Char.IsLetterOrDigit(e.KeyChar) Then Exit Sub 'Allows numbers and letters
        End Select
        e.Handled = True    'only valid keys passed
    End Sub

    'ok pressed
    Private Sub But_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_OK.Click
        
        ' Only Q_Password lowercases, so its callers can compare without case. An empty box
        ' returns "" here, the same value Cancel gives.
        If Rule = Q_Password Then Q_Answer = LCase(Txt_Answer.Text) Else Q_Answer = Txt_Answer.Text
        Me.Close()

    End Sub

    'Exit or input cancelled - return a null string so that caller knows!
    Private Sub But_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Exit.Click
        ' Both buttons carry DialogResult Cancel, so callers tell a cancel only by Q_Answer being
        ' empty.
        Q_Answer = "" : Me.Close()
    End Sub

End Class

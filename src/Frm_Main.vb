' Runs a mental arithmetic drill: it asks sums of the enabled question types in turn, reads the
' typed answer when Enter is pressed, scores it, and grows or shrinks a star as feedback.
' Form_Load resets the counters and calls Next_Sum, which sets Num1, Num2, MathSign and
' RequiredAnswer through one of the Next_ generators. Check_Answer compares the entry with
' RequiredAnswer and then either calls Next_Sum or leaves the question for another try.
' CorrectQList is shared by Next_Sum and Check_Answer and keeps recently solved questions from
' being asked again. Star and TimerStar_Tick share NoOfTicks: Star restarts the countdown and the
' timer plays the image frames.
Option Strict On

Public Class Frm_Main

    ''' <summary>
    ''' Tries made at the current question. Next_Sum resets it, and Check_Answer moves on after the
    ''' third.
    ''' </summary>
    Dim NoOfTries As Short
    ''' <summary>
    ''' Countdown for the star animation. Star sets it to 14, and TimerStar_Tick lowers it by one
    ''' per tick and stops the timer at 0.
    ''' </summary>
    Dim NoOfTicks As Short = 0
    ''' <summary>
    ''' Count of correct entries, compared with Q_Number for the score line.
    ''' </summary>
    Dim Correct As Short
    ''' <summary>
    ''' One row per question type 1 to 6 (row 0 unused), each holding up to 9 recently solved
    ''' question texts that Next_Sum will not ask again.
    ''' </summary>
    Dim CorrectQList(Q_Max, 9) As String
    ''' <summary>
    ''' Centre of the star picture, fixed at load so that Star can resize the star without moving
    ''' its centre.
    ''' </summary>
    Dim StarMidLeft, StarMidTop As Short
    '-----------------------------------------------------------------------------------------------

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        C_INIgetFormPosn(Me, MsgBoxTitle)
        Me.Text = "Sums for " & UserName

        User.UserInfoGet()

        Lab_Score.Text = ""
        Lab_Question.Text = ""

        Q_Number = 0
        Correct = 0
        Q_Type = 0

        Pic_Star.Width = 28
        Pic_Star.Height = 28
        Pic_Star.Visible = False
        ' With a 28 pixel star, the centre is 14 pixels in from its left and top edges.
        StarMidLeft = CShort(Pic_Star.Left + Pic_Star.Width / 2)
        StarMidTop = CShort(Pic_Star.Top + Pic_Star.Height / 2)
        Me.TimerStar.Enabled = False
        Next_Sum()
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub Next_Sum()
        ' Steps Q_Type to the next enabled type and wraps from Q_Max back to Q_Min, so enabled
        ' types are asked in rotation. Starting from 0, the first question uses the first enabled
        ' type.
        Do
            Q_Type += 1S
            If Q_Type > Q_Max Then Q_Type = Q_Min
        Loop Until Q_Options(Q_Type) = True

        Txt_Answer.Text = ""

        Dim Got_Answer As Boolean

        Do
            Got_Answer = False
            Select Case Q_Type
                Case Q_Plus : Next_Plus()
                Case Q_Minus : Next_Minus()
                Case Q_Multiply : Next_Multiply()
                Case Q_Divide : Next_Divide()
                Case Q_TableOne : Next_Table()
                Case Q_TableAll : Next_Tables()
            End Select
            ' A zero answer is drawn again. This is what lets Check_Answer treat an entry of 0 or
            ' an empty box as no answer.
            Got_Answer = (RequiredAnswer = 0)
            ' Str puts a leading space before each number, so 3 plus 4 shows as " 3 + 4 =". This
            ' exact text is what CorrectQList stores and compares.
            Lab_Question.Text = Str(Num1) & _
                                MathSign & _
                                Str(Num2) & " ="
            ' A question whose text matches any stored solved question of the same type is drawn
            ' again.
            For Q_Count As Short = 0 To 9
                If Lab_Question.Text = CorrectQList(Q_Type, Q_Count) Then
                    Got_Answer = True
                    Exit For
                End If
            Next Q_Count
        Loop While Got_Answer

        Txt_Answer.Focus()
        NoOfTries = 0
    End Sub
     '-----------------------------------------------------------------------------------------------

    Public Sub Next_Plus()
        Num1 = CUShort(C_Random(1, CShort(Plus1)))
        MathSign = " +"
        Num2 = CUShort(C_Random(1, CShort(Plus2)))
        RequiredAnswer = Num1 + Num2
    End Sub
     '-----------------------------------------------------------------------------------------------

    Public Sub Next_Minus()
        Num1 = CUShort(C_Random(1, CShort(Minus1)))
        MathSign = " -"
        ' Num2 is drawn with Num1 as its upper bound so the UShort difference does not go below
        ' zero. An equal pair gives 0, which Next_Sum rejects.
        Num2 = CUShort(C_Random(1, CShort(Num1)))
        RequiredAnswer = Num1 - Num2
    End Sub
     '-----------------------------------------------------------------------------------------------

    Public Sub Next_Multiply()
        ' Both factors are drawn starting from 2.
        Num1 = CUShort(C_Random(2, CShort(Mult1)))
        Num2 = CUShort(C_Random(2, CShort(Mult2)))
        MathSign = " X"
        RequiredAnswer = Num1 * Num2
    End Sub
     '-----------------------------------------------------------------------------------------------

    Public Sub Next_Divide()
        ' The dividend is built as a product so the division comes out whole. For example, Ans1 7
        ' and Ans2 3 give 21, with a divisor of 7 or 3 and an answer of 3 or 7.
        Dim Ans1 As UShort = CUShort(C_Random(CShort(Div1), CShort(Div2)))
        Dim Ans2 As UShort = CUShort(C_Random(2, 12))
        Num1 = Ans1 * Ans2
        Select Case C_Random(0, 1)
            Case 0 : Num2 = Ans1
            Case 1 : Num2 = Ans2
        End Select
        MathSign = " /"
        ' Num1 / Num2 is floating division, which is exact here because Num1 is a multiple of
        ' Num2.
        RequiredAnswer = CUShort(Num1 / Num2)
    End Sub
    '-----------------------------------------------------------------------------------------------

    Public Sub Next_Table()
        ' Single table: Tab1 times a multiplier drawn with bounds 1 and 12.
        Num1 = CUShort(C_Random(1, 12))
        Num2 = Tab1
        MathSign = " X"
        RequiredAnswer = Num1 * Num2
    End Sub
    '-----------------------------------------------------------------------------------------------

    Public Sub Next_Tables()
        Num1 = CUShort(C_Random(1, 12))
        ' Mixed tables: the table itself is drawn between Tab1 and Tab2.
        Num2 = CUShort(C_Random(CShort(Tab1), CShort(Tab2)))
        MathSign = " X"
        RequiredAnswer = Num1 * Num2
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub Check_Answer()
        Pan_Previous.Visible = True
        Pan_Correct.Visible = False

        ' Val reads the leading number in the text and gives 0 for an empty box.
        ActualAnswer = Val(Txt_Answer.Text)

        Select Case ActualAnswer

            ' Checked first. Since Next_Sum never leaves RequiredAnswer at 0, the Case 0 branch
            ' below only catches a blank or zero entry, which returns without counting a try.
            Case RequiredAnswer
                Correct += 1S
                Pic_TickCross.Image = My.Resources.GreenTick
                Sound("yes")
                HistYesNo = "  Correct"
                ' Stores the solved question in the first empty slot from 0 to 8. Exit Select then
                ' skips the reset below.
                For Q_ForCount As Short = 0 To 8
                    If CorrectQList(Q_Type, Q_ForCount) = "" Then
                        CorrectQList(Q_Type, Q_ForCount) = Lab_Question.Text
                        Exit Select
                    End If
                Next Q_ForCount
                ' Reached when this question would fill the 10th slot: the list restarts holding
                ' just this question, so a type with only 10 questions always has one left to ask.
                CorrectQList(Q_Type, 0) = Lab_Question.Text
                For Q_ClearCount As Short = 1 To 9
                    CorrectQList(Q_Type, Q_ClearCount) = ""
                Next Q_ClearCount
            Case 0 : Exit Sub
            Case Else
                Pic_TickCross.Image = My.Resources.RedCross
                Sound("no")
                HistYesNo = "  Incorrect"
                ' A wrong try shrinks the star by 2 pixels.
                Star(-1)
        End Select

        ' Every entry, right or wrong, counts in Q_Number. So two wrong tries followed by a right
        ' one scores "Score: 1 out of 3".
        NoOfTries += 1S
        Lab_QuestionOld.Text = Lab_Question.Text
        Lab_AnswerOld.Text = Txt_Answer.Text
        Txt_Answer.Text = ""
        Q_Number += 1S
        History_Put()
        Lab_Score.Text = "Score:" & Str(Correct) & " out of" & Str(Q_Number)
        Me.Refresh()
        ' Praise comes only when the entry count is a multiple of 10 and no entry so far has been
        ' wrong.
        If Q_Number Mod 10 = 0 And Correct = Q_Number Then
            Lab_Score.Text = Lab_Score.Text & vbCr & "Fantastic !"
            Sound("winner")
        End If

        ' A correct answer grows the star by 4 pixels and goes straight to a new question.
        If ActualAnswer = RequiredAnswer Then
            Pan_Previous.Visible = True
            Star(2)
            Pan_Previous.BackColor = Color.PaleGreen
            Next_Sum()
            Exit Sub
        End If

        ' After the third wrong try, the sum with its answer is shown and a new question is set.
        ' Earlier wrong tries keep the same question for another go.
        If NoOfTries = 3 Then
            Pan_Previous.Visible = False
            Pan_Correct.Visible = True
            Lab_CorrectAnswer.Text = Lab_Question.Text & " " & CStr(RequiredAnswer)
            Next_Sum()
        Else
            Pan_Previous.BackColor = Color.LightSalmon
            Pan_Previous.Visible = True
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub Txt_Answer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Answer.KeyPress
        ' Enter submits the answer. Marking the key handled stops it reaching the text box.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Check_Answer()
            Exit Sub
        End If

        ' Control keys such as Backspace pass through unchanged.
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsNumber(e.KeyChar) = True Then
            ' Digits are refused once the box holds more than 6 characters, which gives at most 7.
            If Len(Txt_Answer.Text) > 6 Then e.Handled = True : Exit Sub
            ' A 0 is refused as the first character, so answers never start with a zero.
            If e.KeyChar = "0" Then
                If Len(Txt_Answer.Text) > 0 Then Exit Sub
                e.Handled = True
            End If
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub Star(ByVal Inc As Short)
        Dim I As Short
        ' The new size is the current width plus twice Inc. From 28, Star(2) gives 32 and Star(-1)
        ' gives 26.
        I = CShort(Pic_Star.Width)
        Me.NoOfTicks = 14
        I += CShort(Inc * 2)
        ' The position is set from the centre point before the size check, so the star stays
        ' centred on StarMidLeft and StarMidTop.
        Pic_Star.Left = CInt(StarMidLeft - I / 2)
        Pic_Star.Top = CInt(StarMidTop - I / 2)
        Select Case I

            ' Below 30 the star is hidden and its width is left unchanged. For example, at width
            ' 30 a wrong try hides it, and the next correct try shows it again at 34.
            Case Is < 30
                Pic_Star.Visible = False
                Me.TimerStar.Enabled = False

            ' Above 99 the size is not raised, so the star stops growing but still shows and
            ' animates on a correct answer.
            Case Is > 99
                Pic_Star.Visible = True
                If Inc > 0 Then
                    Me.TimerStar.Enabled = True
                Else
                    Me.TimerStar.Enabled = False
                End If

            Case Else
                Pic_Star.Width = I
                Pic_Star.Height = I
                Pic_Star.Visible = True
                ' Only growth restarts the animation; a shrink stops it.
                If Inc > 0 Then
                    Me.TimerStar.Enabled = True
                Else
                    Me.TimerStar.Enabled = False
                End If

        End Select
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub Frm_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the window position that Form_Load restores.
        C_INIputFormPosn(Me, MsgBoxTitle)
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub But_Die_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_Die.Click
        If MsgBox("Are you sure you want to exit", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then _
            Me.Close()
    End Sub
    '-----------------------------------------------------------------------------------------------

    Private Sub TimerStar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStar.Tick
        ' Changes the image on every second tick from 14 down to 2, stepping through RedStar2 to
        ' RedStar7 and ending on RedStar1. The timer then stops after 14 ticks.
        Select Case Me.NoOfTicks
            Case 14 : Pic_Star.Image = My.Resources.RedStar2
            Case 12 : Pic_Star.Image = My.Resources.RedStar3
            Case 10 : Pic_Star.Image = My.Resources.RedStar4
            Case 8 : Pic_Star.Image = My.Resources.RedStar5
            Case 6 : Pic_Star.Image = My.Resources.RedStar6
            Case 4 : Pic_Star.Image = My.Resources.RedStar7
            Case 2 : Pic_Star.Image = My.Resources.RedStar1
        End Select
        Me.NoOfTicks -= 1S
        If Me.NoOfTicks = 0 Then Me.TimerStar.Enabled = False
    End Sub
    '-----------------------------------------------------------------------------------------------

End Class

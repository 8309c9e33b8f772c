''' <summary>
''' Tests the quiz screen through shared fields. The form sets Num1, Num2, MathSign and
''' RequiredAnswer for the question on show. OpenQuiz stores Ann's options with the given test types
''' ticked and opens her quiz. Answer types into the answer box and presses Enter, which marks the
''' answer and moves on. The range tests call the question makers directly on a form that is never
''' shown, after setting the shared limits.
''' </summary>
Public Class QuizTests
    Inherits IniFolderTest

    ''' <summary>Stores Ann's options with only the given tests ticked, and opens her quiz.</summary>
    Private Shared Function OpenQuiz(ParamArray Tests() As Short) As Frm_Main
        UserName = "Ann"
        Array.Clear(Q_Options, 0, Q_Options.Length)
        For Each Test As Short In Tests
            Q_Options(Test) = True
        Next
        ' Minus1 of 5 gives the ten-question pool used by the zero-answer test.
        Plus1 = 5 : Plus2 = 5 : Minus1 = 5 : Mult1 = 5 : Mult2 = 5 : Div1 = 2 : Div2 = 4 : Tab1 = 3 : Tab2 = 6
        User.UserInfoPut()
        Dim Quiz As New Frm_Main
        Quiz.Show()
        Return Quiz
    End Function

    Private Shared Sub Answer(ByVal Quiz As Frm_Main, ByVal Text As String)
        Quiz.Txt_Answer.Text = Text
        Enter(Quiz.Txt_Answer)
    End Sub

    <Fact>
    Public Sub QuestionsComeInTurnFromEachTickedTest()
        Using Quiz As Frm_Main = OpenQuiz(Q_Plus, Q_Divide, Q_TableOne, Q_Minus)
            Dim Signs As New List(Of String)
            ' Eight questions are two full rounds of the four ticked types, so the order must
            ' repeat exactly.
            For I As Integer = 1 To 8
                Signs.Add(MathSign)
                ' Division questions are built from the answer, so Num1 is always an exact
                ' multiple of Num2.
                If MathSign = " /" Then Assert.Equal(CInt(Num1), RequiredAnswer * Num2)
                Answer(Quiz, CStr(RequiredAnswer))
            Next
            Assert.Equal({" +", " /", " X", " -", " +", " /", " X", " -"}, Signs)
        End Using
    End Sub

    <Fact>
    Public Sub EachQuestionTypeStaysInItsRange()
        Using Quiz As New Frm_Main
            Plus1 = 7 : Plus2 = 3 : Mult1 = 4 : Mult2 = 6 : Div1 = 3 : Div2 = 5 : Tab1 = 7 : Tab2 = 9
            For I As Integer = 1 To 100
                Quiz.Next_Plus()
                Assert.InRange(Num1, 1, 7) : Assert.InRange(Num2, 1, 3)
                Assert.Equal(Num1 + Num2, CInt(RequiredAnswer))
                Quiz.Next_Multiply()
                ' Multiplication starts at 2, so Mult1 = 4 gives 2 to 4.
                Assert.InRange(Num1, 2, 4) : Assert.InRange(Num2, 2, 6)
                Assert.Equal(Num1 * Num2, CInt(RequiredAnswer))
                Quiz.Next_Divide()
                Assert.Equal(CInt(Num1), RequiredAnswer * Num2)
                ' The divisor is 2 to 12, and either the answer or the divisor lies in Div1..Div2
                ' (3..5); for example, 20 / 4 = 5 qualifies both ways.
                Assert.True(Num2 >= 2 And Num2 <= 12 And (RequiredAnswer >= 3 And RequiredAnswer <= 5 Or Num2 >= 3 And Num2 <= 5))
                Quiz.Next_Table()
                ' TableOne always uses Tab1 as the second number and 1 to 12 as the first.
                Assert.InRange(Num1, 1, 12) : Assert.Equal(7, CInt(Num2))
                Quiz.Next_Tables()
                Assert.InRange(Num1, 1, 12) : Assert.InRange(Num2, 7, 9)
                Assert.Equal(Num1 * Num2, CInt(RequiredAnswer))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SubtractTakesItsFirstNumberFromMinus1()
        Using Quiz As New Frm_Main
            ' Plus1 is set high to show that Minus ignores it; Num2 never exceeds Num1, so the
            ' answer is never negative.
            Plus1 = 50 : Minus1 = 6
            For I As Integer = 1 To 100
                Quiz.Next_Minus()
                Assert.InRange(Num1, 1, 6) : Assert.InRange(Num2, 1, Num1)
                Assert.Equal(Num1 - Num2, CInt(RequiredAnswer))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ZeroAnswersAndTheSolvedSinceTheListRestartedAreDrawnAgain()
        ' Subtract up to 5 has ten questions whose answer is not zero: after nine are solved,
        ' only the tenth is left, and solving it restarts the list with just that question.
        Using Quiz As Frm_Main = OpenQuiz(Q_Minus)
            ' With Num1 from 1 to 5 and Num2 below it, there are 0 + 1 + 2 + 3 + 4 = 10 non-zero
            ' questions.
            EndsInTime(Sub()
                           Dim Solved As New List(Of String)
                           For I As Integer = 1 To 12
                               Assert.NotEqual(0, CInt(RequiredAnswer))
                               Assert.DoesNotContain(Quiz.Lab_Question.Text, Solved)
                               Solved.Add(Quiz.Lab_Question.Text)
                               ' Keeping only the tenth question checks that questions 11 and 12
                               ' differ from it and from each other.
                               If I = 10 Then Solved.RemoveRange(0, 9)
                               Answer(Quiz, CStr(RequiredAnswer))
                           Next
                       End Sub, "No question was left to ask")
        End Using
    End Sub

    <Fact>
    Public Sub RightAnswerScoresAndIsWrittenToHistory()
        Using Quiz As Frm_Main = OpenQuiz(Q_Plus)
            Dim Question As String = Quiz.Lab_Question.Text
            Answer(Quiz, CStr(RequiredAnswer))
            Assert.Equal("Score: 1 out of 1", Quiz.Lab_Score.Text)
            Assert.Equal(Question, Quiz.Lab_QuestionOld.Text)
            Assert.Equal(Color.PaleGreen, Quiz.Pan_Previous.BackColor)
            Assert.True(Quiz.Pic_Star.Visible And Quiz.TimerStar.Enabled)
            ' The first answer written opens Session 1.
            Assert.Equal(1, CInt(Get_SessionNo()))
            SessionNo = 1
            Assert.StartsWith("*** Session 1 on ", History_Get(1))
            Assert.EndsWith(" " & Quiz.Lab_AnswerOld.Text & "  Correct", History_Get(2))
            ' The history's columns are as wide as asked.
            Assert.Equal(" 12", StrFixed_Rjustified(Str(12), 3))
        End Using
    End Sub

    <Fact>
    Public Sub WrongAnswersAreTriedAgainThenShown()
        Using Quiz As Frm_Main = OpenQuiz(Q_Plus)
            Dim Question As String = Quiz.Lab_Question.Text
            Dim Wrong As String = CStr(RequiredAnswer + 1)
            Dim Right As String = CStr(RequiredAnswer)
            Answer(Quiz, "")
            ' An empty answer is ignored and does not count as a try.
            Assert.Equal("", Quiz.Lab_Score.Text)
            Answer(Quiz, Wrong)
            Assert.Equal(Color.LightSalmon, Quiz.Pan_Previous.BackColor)
            Assert.False(Quiz.TimerStar.Enabled)
            ' A negative answer is only wrong.
            Answer(Quiz, "-" & Right)
            ' After two wrong tries the same question is still being asked.
            Assert.Equal(Question, Quiz.Lab_Question.Text)
            Assert.False(Quiz.Pan_Correct.Visible)
            Answer(Quiz, Wrong)
            Assert.True(Quiz.Pan_Correct.Visible)
            Assert.Equal(Question & " " & Right, Quiz.Lab_CorrectAnswer.Text)
            ' The third wrong try shows the right answer; the three wrong tries count, the empty
            ' one does not.
            Assert.Equal("Score: 0 out of 3", Quiz.Lab_Score.Text)
            Assert.EndsWith("  Incorrect", History_Get(4))
        End Using
    End Sub

    <Fact>
    Public Sub TenRightIsFantastic()
        Using Quiz As Frm_Main = OpenQuiz(Q_Plus, Q_Multiply)
            Assert.True(SoundFlag)
            For I As Integer = 1 To 10
                Answer(Quiz, CStr(RequiredAnswer))
            Next
            ' A tenth right answer in a row adds a second line of praise.
            Assert.Equal("Score: 10 out of 10" & vbCr & "Fantastic !", Quiz.Lab_Score.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksFirst()
        ' Not in a Using block: pressing OK makes the form dispose of itself.
        Dim Quiz As Frm_Main = OpenQuiz(Q_Plus)
        Reply(Press("Cancel"))
        Click(Quiz.But_Die)
        Assert.Equal({"Are you sure you want to exit"}, Messages)
        Assert.False(Quiz.IsDisposed)
        Reply(Press("OK"))
        Click(Quiz.But_Die)
        Assert.True(Quiz.IsDisposed)
    End Sub
End Class

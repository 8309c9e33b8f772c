Module HistoryStuff

    Public SessionNo, HistKey As Short
    Public HistYesNo As String

    Private HistQuestion, HistAnswer, HistDate, HistQnumber, Hist_Q_Type As String


    'Puts all the data from the last question into history
    Public Sub History_Put()

        ' Nothing is logged, and the session number is not advanced, when there is no user.
        If User.UserNone Then Exit Sub
        'Deal with the question itself
        HistAnswer = StrFixed_Rjustified(Str(ActualAnswer), 4)      'The answer given
        Hist_Q_Type = Q_Names(Q_Type)                               'Add the type of question
        HistQuestion = StrFixed_Rjustified(Str(Num1), 4) & MathSign & StrFixed_Rjustified(Str(Num2), 4)
        HistQnumber = StrFixed_Rjustified(Str(Q_Number), 3) & ": "
        'If this is the first real question total of the session, increase session number and start new date
        If Q_Number = 1 Then
            ' The session number must be advanced before the header is written, because H_Sect
            ' reads SessionNo to pick the section. HistKey restarts so the header becomes key 1.
            Get_N_Update_SessionNo()                                'Get the session number
            HistKey = 0
            'history line, indicates first line of a new session
            Put_HistoryLine("**** Session" & Str(SessionNo) & " on " & Format(Now, "dd MMM yy @ HH:mm"))
        End If
        ' The leading ! is what History_Get strips before display. Question lines go under keys 2,
        ' 3 and so on after the header.
        Put_HistoryLine("!" & HistQnumber & Hist_Q_Type & HistQuestion & " = " & HistAnswer & HistYesNo)

    End Sub

    Public Function H_INI() As String
        Return MyINIfolder & "Sums history for " & UserName & ".INI"
    End Function

    Private Function H_Sect() As String
        ' Str keeps a leading space for positive numbers, so session 3 becomes section "Session
        ' 3".
        Return "Session" & Str(SessionNo)
    End Function

    'Sub to write a string into the Sums history file
    'Will increment the line number by 1 and create a key name.
    Private Sub Put_HistoryLine(ByVal Data As String)
        HistKey = HistKey + 1
        C_INIputgetFSK("put", H_INI, H_Sect, Str(HistKey), Data)
    End Sub

    'If user chooses, completely delete the history file.
    Public Sub History_FullZap()
        ' This also removes the Main SessionNo key, so the next session is numbered 1 again.
        C_File_Delete(H_INI)
    End Sub
    'Delete one complete session
    Public Sub History_Session_Zap(ByVal SessionNo As Short)
        C_INIputgetFSK("put", H_INI, "Session" & Str(SessionNo), "¬", "¬")
    End Sub
    'Sub to read a line with KEY, and checks if this is a "Session"
    Public Function History_Get(ByVal Key As Short) As String


        Dim Data As String : Data = ""  'Create the file data

        'Start off by reading the line indicated by the key
        C_INIputgetFSK("get", H_INI, H_Sect, Str(Key), Data)
        ' If Data is still empty, Mid returns an empty string.
        Return Mid(Data, 2)                   'Jettison the ! as history get only used for display


    End Function

    'Sub to get main session number from Sums history file.  Main session in a key, values not within sessions
    'Increases the session number by one if it gets it, and updates SessionNo.
    Private Sub Get_N_Update_SessionNo()
        Get_SessionNo()
        ' SessionNo + 1 is worked as Integer, so CShort throws once it passes 32767.
        SessionNo = CShort(SessionNo + 1)
        If User.UserNone Then Exit Sub
        C_INIputgetFSK("put", H_INI, "Main", "SessionNo", SessionNo, "0")
    End Sub
    'Just gets number don't update
    Public Function Get_SessionNo()
        ' The "0" default means a new file starts at 0, so its first session is 1.
        C_INIputgetFSK("get", H_INI, "Main", "SessionNo", SessionNo, "0")
        Return SessionNo
    End Function


End Module

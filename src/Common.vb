Module Common
    'Program name:     Sums
    '
    '-----------------------------------------------------------------------------

    '-----------------------------------------------------------------------------
    '********************************************************************	  	 
    '*                     GENERAL CONSTANTS                            *	  	 
    '********************************************************************	  	 


    ' change version number to force the reiniialization of data and leader board

    Public Const Version As String = "  Vsn 2.5"           'sums program version number
    '******************************************************************** 
    '*                     DEBUGGING                                    * 
    '********************************************************************	  

    Public Debugging As Boolean = False
    Public Debug1 As Boolean = False

    Public DebugCt As Integer = 0
    '******************************************************************** 
    '*                     SOUND                                        * 
    '******************************************************************** 
    Public SoundFlag As Boolean
    '******************************************************************** 
    '*                     INI FILE DEFINITION                          * 
    '******************************************************************** 
    Public Const INIversion As Short = 1
    '******************************************************************** 
    '*                     USER list space allocation                   * 
    '******************************************************************** 
    Public NumberOfUsers As Short
    Public NameList() As String
    '******************************************************************** 
    '*                     CURRENT USER DEFINITION                      * 
    '******************************************************************** 
    Public UserName As String

    Public Userscore As Integer, Level As Short

    Public User As New UserClass

    Public Const Nobody As String = "Nobody"
    Public Const AdminUser As String = "Admin"
    Public Const DebugUser As String = "Vbug"

    '******************************************************************** 
    '*                     TOP Score                                        * 
    '******************************************************************** 
    Public TrophyPlayer As String
    Public TrophyScore As Long
    Public TrophyLevel As Long
    Public TrophyDate As String

    '********************************************************************  	 
    '*                     QUESTION routine values                          	  	 
    '******************************************************************** 
    Public Q_Answer As String  'answer contains the 'correct' response

    Public Const Q_Numeric As Short = 1  ' parameters sent to the question form to indicate 
    Public Const Q_Alpha As Short = 2    ' the type of answer required by the question
    Public Const Q_AlphaNum As Short = 3
    Public Const Q_Password As Short = 4
    '******************************************************************** 
    '*                     INFORMATION values                          *           
    '******************************************************************** 
    Public InfoFile As String ' containing name to be displayed to user
    Public InfoID As String

    'different help sections
    Public Const HelpAbout As String = "[About]"
    Public Const HelpRules As String = "[Rules]"

    Public NoOfGames As Short

    '
    '     Training modules are linked to buttons in the modules
    '
    Public P As Integer    ' index used to point to each different module in a 
    '                       training group - This index acts as a pointer 
    '                       to the START button array and subsequent arrays


    Public Sub Launch_SubForm(ByVal MainForm As System.Windows.Forms.Form, ByVal SubForm As System.Windows.Forms.Form)
        SubForm.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed here. The same
        ' SubForm cannot be shown again afterwards.
        SubForm.Dispose()
    End Sub

    Public Sub LocateSubForm(ByVal MainForm As System.Windows.Forms.Form, ByRef SubForm As System.Windows.Forms.Form)

        If MainForm.Width < SubForm.Width Then
            SubForm.Left = MainForm.Left
            SubForm.Top = MainForm.Top
        Else
            ' If SubForm is no wider than MainForm, it is centred across MainForm and its top edge
            ' is aligned with MainForm's. With widths 800 and 400, SubForm.Left is MainForm.Left +
            ' 200.
            SubForm.Left = MainForm.Left + (MainForm.Width - SubForm.Width) / 2
            SubForm.Top = MainForm.Top
        End If

    End Sub

    Public Function ApplySign(ByVal Num As Short) As Short
        'RETURNS + 1 or -1 depending on the sign of the number
        If Num < 0 Then
            ' Zero counts as positive and gives 1.
            ApplySign = -1
        Else
            ApplySign = 1
        End If
    End Function
    Public Function Signed2UnsignedSingle(ByVal Num As Single) As Single
        'utility routine to change a number with a sign to an unsigned value
        If Num < 0 Then
            Signed2UnsignedSingle = -Num
        Else
            Signed2UnsignedSingle = Num
        End If
    End Function

    Public Function Signed2UnsignedShort(ByVal Num As Short) As Short
        'utility routine to change a number with a sign to an unsigned value
        If Num < 0 Then
            ' A Num of -32768 cannot be negated within a Short and raises an overflow.
            Signed2UnsignedShort = -Num
        Else
            Signed2UnsignedShort = Num
        End If
    End Function

    Public Function C_N2S(ByVal N As Short) As String
        'UTILITY ROUTINE
        'returns a short formatted to take 2 places -    00 - 99
        C_N2S = Format(N, "00")
    End Function
    Public Function C_N1S(ByVal N As Short) As String
        'UTILITY ROUTINE
        'returns a short formatted to take 1 place   -     0 - 9
        C_N1S = Format(N, "0")
    End Function
    Public Function Sright(ByVal Cstring As String, ByVal Num As Short) As String
        'returns last characters from the right hand side
        Sright = Right(Cstring, Num)
    End Function

    Public Function Sleft(ByVal Cstring As String, ByVal Num As Short) As String
        'UTILITY ROUTINE
        'returns first characters from the left hand side
        Sleft = Mid(Cstring, 1, Num)
    End Function

    Public Function C_remainder(ByVal Num As Integer, ByVal Denom As Integer) As Integer
        'UTILITY ROUTINE
        'arises because we want the sign to follow the denominator sign
        '
        Dim Int_Part As Integer

        ' Int rounds down, so the result takes the sign of Denom, unlike Mod. C_remainder(-7, 3):
        ' Int(-2.33) = -3, so the result is -7 + 9 = 2, where Mod gives -1. A Denom of zero gives
        ' an infinite or NaN quotient, which cannot be stored in Int_Part.
        Int_Part = Int(Num / Denom)
        C_remainder = Num - Int_Part * Denom

    End Function

    Public Function C_Random(ByRef First As Short, ByRef Last As Short) As Short
        'UTILITY ROUTINE
        'RETURNS a random number with a value greater or = first
        'and less or = last
        Randomize()
        ' Rnd is at least 0 and below 1, so the range is inclusive. With First 1 and Last 6, Int
        ' gives 0 to 5, and adding First gives 1 to 6.
        C_Random = Int(Rnd() * (Last - First + 1)) + First

    End Function

    Public Function C_RandomSign() As Short
        'UTILITY ROUTINE
        'RETURNS a random SIGN - 1 or 1
        '
        Randomize()
        ' Int(Rnd() * 2) is 0 or 1, which maps to -1 or 1. Zero is never returned.
        C_RandomSign = Int(Rnd() * 2) * 2 - 1

    End Function

    Public Sub C_Create_Folder(ByVal NewFolder As String)
        'UTILITY ROUTINE
        'Creates a new folder if it doesn exist
        '

        If My.Computer.FileSystem.DirectoryExists(NewFolder) Then
            Exit Sub
        End If

        ' Any error from CreateDirectory ends the program through C_Abort instead of being raised.
        On Error Resume Next

        My.Computer.FileSystem.CreateDirectory(NewFolder)

        If Err.Description <> "" Then C_Abort("Cannot create folder: " & Err.Description)

    End Sub

    Public Sub C_File_Delete(ByVal Location As String)
        'UTILITY ROUTINE
        'removes a file
        If C_File_Exist(Location) Then
            ' The existence check makes a missing file a no-op.
            My.Computer.FileSystem.DeleteFile(Location)
        End If

    End Sub

    Public Function C_File_Exist(ByVal Location As String) As Boolean
        'UTILITY ROUTINE
        'TRUE IF a file exists else FALSE
        '
        C_File_Exist = My.Computer.FileSystem.FileExists(Location)
    End Function

    ''' <summary>
    ''' End stops the program at once, so form closing handlers do not run.
    ''' </summary>
    Public Sub C_Abort(ByVal Message As String)
        'UTILITY ROUTINE
        'stops program prematurely
        '
        MsgBox(Message, MsgBoxStyle.Critical, C_ShortINI.MsgBoxTitle & " Fatal Error")
        End
    End Sub

    Public Function StrFixed_Rjustified(ByVal Info As String, ByVal Fixlen As Short) As String
        'formats a string into a fix width, with leading spaces
        '
        StrFixed_Rjustified = Sright(StrDup(Fixlen + 1, " ") & Info, Fixlen)
    End Function

    Public Function StrFixed_Ljustified(ByVal Info As String, ByVal Fixlen As Short) As String
        'formats a string into a fix width, with trailing spaces
        StrFixed_Ljustified = Mid(Info & StrDup(Fixlen, " "), 1, Fixlen)
    End Function

    ''' <summary>
    ''' Item and Box are late bound. They must expose Left, Top, Width and Height, and Item's
    ''' position is compared as if it were measured inside Box. The first failing edge in the order
    ''' Left, High, Low, Right is the one reported.
    ''' </summary>
    Public Function C_ItemInBox(ByVal Item As Object, ByVal Box As Object) As String
        'UTILITY ROUTINE
        'CHECK IF THE ITEM IS OUT OF THE SPECIFIED BOX
        'BECAUSE IT IS EASY TO MAKE A COMPONENT LARGER THAN THE BOX
        'INPUT   - ITEM must be a Text box, Label, etc
        '          BOX must be a frame, form
        'RETURNS - OK if item is contained in the box
        '          Error message if item exceed the LEFT, RIGHT
        '          TOP or BOTTOM of the box
        '


        If Item.Left < 0 Then
            C_ItemInBox = "Left"
        ElseIf Item.top < 0 Then
            C_ItemInBox = "High"
        ElseIf Item.Top + Item.Height > Box.Height Then
            C_ItemInBox = "Low"
        ElseIf Item.Left + Item.Width > Box.Width Then
            C_ItemInBox = "Right"
        Else
            C_ItemInBox = "OK"
        End If

    End Function

    Public Function C_ShowInfo(ByVal ListBox As System.Windows.Forms.ListBox, Optional ByVal MaxWidth As Short = 60) As String
        'UTILITY ROUTINE 
        '
        ' Displays information selected by label INFO to user
        ' sets up array of LINE by LINE records then extracts data and displays it
        ' by searching for the record whose label matches InfoID
        '
        ' The line after the label is the information date, which is
        ' returned to the calling function
        '
        ' all labels have the form [rules] at the left margin
        'Then INFORMATION is displayed until the next line commencing with [
        ' a line commencing with # is preceded by a blank line
        '
        ' lines longer than MaxWidth are split at a space to fit the list box
        Dim Line As String
        Dim Lines() As String
        Dim NoOfLines As Short
        Dim InfoDate As String
        Dim I As Short

        ' The resource text is read fresh on each call, and each record is one line of it.
        Lines = Split(My.Resources.Info, vbCr)  'Lines now holds the information records

        NoOfLines = 0
        ' InfoID must match a label in the text, ignoring case; after the last record GetRec only
        ' returns "[", so the search stops only on a match.
        Do
            Line = GetRec(Lines, NoOfLines)
        Loop While LCase(Line) <> LCase(InfoID)

        'now we have got the right set of info and can start printing it
        ' starts with information file date, which is passed to the calling function
        InfoDate = GetRec(Lines, NoOfLines)
        Line = GetRec(Lines, NoOfLines)

        'Print the lines displaying user info
        Do

            ' A leading # is dropped and a blank list item is put before the line.
            If Mid(Line, 1, 1) = "#" Then
                ListBox.Items.Add(" ")
                Line = Mid(Line, 2)
            End If

            While Len(Line) > MaxWidth
                ' Searches back from MaxWidth + 1 for the last space, so the piece kept is at most
                ' MaxWidth characters. With MaxWidth 5, "abcde fgh" splits at position 6 into
                ' "abcde" and "fgh".
                For I = MaxWidth + 1 To 1 Step -1
                    If Mid(Line, I, 1) = " " Then
                        ListBox.Items.Add(Mid(Line, 1, I - 1))
                        Line = Mid(Line, I + 1)         'now drop the splitting blank
                        Exit For
                    End If
                Next I
                ' With no space to split at, the line is cut at MaxWidth.
                If I = 0 Then
                    ListBox.Items.Add(Mid(Line, 1, MaxWidth))
                    Line = Mid(Line, MaxWidth + 1)
                End If
            End While

            If Len(Line) > 0 Then ListBox.Items.Add(Line)    'will not add trailing blank lines
            Line = GetRec(Lines, NoOfLines)

        Loop While Mid(Line, 1, 1) <> "["

        C_ShowInfo = InfoDate

    End Function

    Private Function GetRec(ByVal RecordArray As Array, ByRef RecNo As Short) As Object
        'UTILITY
        'Returns the sequential record from an Array of records. If the array is exhausted
        'then a string is returned starting with a bracket. This is used as a stop
        'flag.

        If RecNo = RecordArray.Length Then
            Return "["
        End If

        GetRec = RecordArray(RecNo)
        RecNo = RecNo + 1

        ' Splitting on vbCr alone leaves the LF of each CRLF pair at the start of the next record,
        ' so that LF is removed here.
        If Asc(GetRec) = 10 Then
            GetRec = Mid(GetRec, 2)
        End If

    End Function

    Public Function User_ScoreAdd(ByVal Increment) As String
        'returns formated score string with thousand separator
        '
        Userscore = Userscore + Increment

        ' The separator follows the current culture. For example, 1234 gives "1,234".
        User_ScoreAdd = Format(Userscore, "#,##0")

    End Function
End Module

Imports System.Windows.Forms
'UserClass handles all information specific to the user.
Public Class UserClass

    ''' <summary>
    ''' The form passed to Initialise. AskPass shows the password prompt over it, so Initialise must
    ''' run before any password method is used.
    ''' </summary>
    Private Caller As Form
    ''' <summary>
    ''' Holds the decoded stored password loaded by GetPass, and PassOK compares the typed answer
    ''' against it.
    ''' </summary>
    Private Passwd As String
    Private AdminModeV As Boolean
    '
    'Security handles information specific to user security
    '===========
    Const SecurityTitle As String = "User Security"
    Const M_NewP As String = "Enter new password"
    Const M_Pass As String = "Enter password"
    Const T_New As String = "Password"
    Const T_Change As String = "Change Password"
    Const T_Verify As String = "Verify Password"
    '
#Region "Security"
    Public Sub Initialise(ByVal CallingForm As Form)
        Caller = CallingForm
    End Sub
    '
    Public Function NewPass(ByVal User As String) As Boolean
        ' The typed password comes back through the shared Q_Answer. A blank or cancelled prompt
        ' makes AskPass return False, and nothing is stored.
        If AskPass(User, M_Pass, T_New) Then
            PutPass(User, Q_Answer)
            Return True
        End If
        MsgInfo("New user cannot be created without a password")
        Return False
    End Function
    '
    Public Function ChangePass(ByVal User As String) As Boolean
        ' The current password must pass first. A failed or cancelled check returns False with no
        ' further message.
        If PassOK(User) Then
            If AskPass(User, M_NewP, T_Change) Then
                PutPass(User, Q_Answer)
                Return True
            Else
                MsgInfo("Password not changed")
            End If
        End If
        Return False
    End Function
    '
    Public Function PassOK(ByVal User As String) As Boolean
        ' Nobody never gets a stored password (PutPass skips it), so it passes without a prompt.
        If User = Nobody Then Return True
        GetPass(User)
        ' An empty stored value sends the user to Corrupt to set a new password, and Corrupt's
        ' result becomes the verification result.
        If Passwd = "" Then
            Return Corrupt(User)
        ElseIf AskPass(User, M_Pass, T_Verify) Then
            If Q_Answer = Passwd Then
                Return True
            Else
                MsgInfo("Wrong password")
            End If
        End If
    End Function

    Public Function ResetUserPasswordByAdmin(ByVal User As String) As Boolean
        ' Only admin mode is required, which may prompt for the admin password. The user's old
        ' password is never asked for. It returns False if admin mode is refused or the prompt is
        ' left blank.
        If AdminModeOn() Then

            If AskPass(User, M_NewP, T_Change) Then
                PutPass(User, Q_Answer)
                Return True
            Else
                MsgInfo("Password not changed")
            End If
        End If
    End Function
    '
    Private Function Corrupt(ByVal User As String) As Boolean
        MsgInfo("Your password has been corrupted, you will have to create another")
        If AskPass(User, M_NewP, T_New) Then
            PutPass(User, Q_Answer)
            Return True
        Else
            MsgInfo("You cannot continue without a password")
            Return False
        End If
    End Function
    '
    Private Function AskPass(ByVal User As String, _
    ByVal Mess As String, ByVal Title As String) As Boolean
        ' Shows the shared GetInput form over Caller. Callers read Q_Answer right after this
        ' returns, and an empty answer counts as a cancel.
        GetInput.Initialise(Caller, Mess, 12, Q_Password, True, Title)
        Launch_SubForm(Caller, GetInput)
        If Q_Answer = "" Then Return False
        Return True
    End Function
    '
    Private Sub GetPass(ByVal User As String)
        ' Reads the "Dat" key in the user's own section and decodes it with Crypt. A missing key
        ' decodes to an empty string.
        Passwd = Crypt(C_INIgetSK(User, "Dat", ""))
        ' With nothing stored, the admin user falls back to "admin", so admin mode can be entered
        ' before any admin password is saved.
        If User = AdminUser AndAlso Passwd = "" Then Passwd = "admin"
    End Sub
    '
    Private Sub PutPass(ByVal User As String, ByVal Passwd As String)
        If User = Nobody Then Exit Sub
        ' The Passwd parameter hides the field of the same name, so the cached field keeps its old
        ' value.
        C_INIputSK(User, "Dat", Crypt(Passwd))
    End Sub
    '
    Private Function Crypt(ByVal Data As Object) As String
        Dim Result As String = ""
        Dim I As Short
        For I = 1 To Len(Data)
            ' Each character code c becomes 255 - c, so "A" (65) becomes 190. Applying it again
            ' gives back 65, so the same routine encodes on save and decodes on load.
            Result &= Chr(255 - Asc(Mid$(Data, I, 1)))
        Next
        Return Result
    End Function
    '
    Private Sub MsgInfo(ByVal Mess As String)
        MsgBox(Mess, MsgBoxStyle.Information, SecurityTitle)
    End Sub
    '
#End Region
    '
    Public Sub UserListGet()
        ' Every stored name is followed by a colon, so Split leaves an empty last element.
        ' "Ann:Bob:" gives three elements and NumberOfUsers 2, and an empty list gives one element
        ' and 0.
        NameList = Split(C_INIgetSK("Users", "List", ""), ":")
        NumberOfUsers = NameList.Length - 1
    End Sub

    Public Sub UserAdd(ByVal NewOne As String)
        Dim AllUsers As String = C_INIgetSK("Users", "List", "")
        ' Keeps the trailing-colon format. The existing list is not checked, so adding a name
        ' twice stores it twice.
        C_INIputSK("Users", "List", AllUsers & NewOne & ":")
        UserName = NewOne
    End Sub
    '
    Public Sub LastUserGet()
        UserName = C_INIgetSK("Users", "Last", Nobody)
    End Sub

    Public Sub LastUserPut()
        If UserNone() Then Exit Sub
        C_INIputSK("Users", "Last", UserName)
    End Sub
    '
    Public Sub UserRemove()
        Dim X As Short
        Dim NewList As String = ""
        ' Uses NameList and NumberOfUsers from the last UserListGet, which must run first. Every
        ' entry equal to UserName is dropped.
        For X = 0 To NumberOfUsers - 1
            If NameList(X) = UserName Then Continue For
            NewList &= NameList(X) & ":"
        Next
        C_INIputSK("Users", "List", NewList)
        UserInfoZap()
    End Sub
    '
    Public Function UserNoneMsg(Optional ByVal Message As String = "") As Boolean
        If UserName = Nobody Then
            MsgBox("User name is set to 'Nobody'." & vbCr & _
            "No information will be saved." & vbCr & Message, _
             MsgBoxStyle.Exclamation, MsgBoxTitle & " Warning")
        End If
        ' Returns the same check whether or not the warning was shown, so callers can use it as a
        ' guard.
        Return UserName = Nobody
    End Function
    '
    Public Function UserNone() As Boolean
        Return UserName = Nobody
    End Function

    Public Sub UserInfoPut()
        UserClassInfoPut()
    End Sub

    Public Sub UserInfoGet()
        User.SoundGet()
        UserClassInfoGet()
    End Sub

    Public Sub UserInfoZap()
        ' Writes a "¬" key into the user's section, then UserClassRemove deletes the file named by
        ' H_INI.
        C_INIputSK(UserName, "¬", "¬")
        UserClassRemove()
    End Sub

    Public Sub SoundOnOff_Flip(ByVal OnOff As Boolean)
        SoundFlag = OnOff
        SoundPut()
    End Sub

    Public Sub SoundGet()
        ' One helper reads or writes depending on its first argument. When the user has no Sound
        ' key, the default is "true".
        C_INIputgetSK("get", UserName, "Sound", SoundFlag, "true")
    End Sub

    Private Sub SoundPut()
        C_INIputgetSK("put", UserName, "Sound", SoundFlag, "true")
    End Sub
    '
    Property AdminMode() As Boolean
        Get
            Return AdminModeV
        End Get
        Set(ByVal value As Boolean)
            ' Setting the property directly skips the password check that AdminModeOn applies.
            AdminModeV = value
        End Set
    End Property
    '
    Public Sub AdminModeOff()
        AdminModeV = False
    End Sub
    '
    Public Sub AdminModeFlip()
        If AdminModeV Then
            AdminModeV = False
        Else
            AdminModeOn()
        End If
    End Sub
    '
    Public Function AdminModeOn() As Boolean
        If AdminModeV Then Return True
        ' The result is cached, so the admin password is asked for only once until AdminModeOff or
        ' a flip clears it.
        AdminModeV = PassOK(AdminUser)
        Return AdminModeV
    End Function
    '
End Class

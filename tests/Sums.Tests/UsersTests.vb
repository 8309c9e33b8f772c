''' <summary>
''' Tests the users screen, which the constructor shows after adding Ann and Bob. Bob is added last,
''' so he is the current user. Listed reads the names shown. PasswordIs queues the password and an
''' OK for any message that follows, then returns what PassOK decides.
''' </summary>
Public Class UsersTests
    Inherits IniFolderTest

    Private ReadOnly Users As New Frm_Users

    Public Sub New()
        AddUser("Ann", "a")
        AddUser("Bob", "b")
        Users.Show()
    End Sub

    Public Overrides Sub Dispose()
        Users.Dispose()
        MyBase.Dispose()
    End Sub

    Private Function Listed() As String()
        Return Users.Lst_Users.Items.Cast(Of String).ToArray()
    End Function

    Private Shared Function PasswordIs(ByVal Name As String, ByVal Password As String) As Boolean
        Reply(Type(Password), Press("OK"))
        Return User.PassOK(Name)
    End Function

    <Fact>
    Public Sub ChooseAUser()
        Users.Lst_Users.SelectedItem = "Ann"
        ' Selecting a name makes it the current user at once.
        Assert.Equal("Ann", UserName)
        Assert.Equal("Ann selected", Users.Lab_SelectedUser.Text)
    End Sub

    <Fact>
    Public Sub AddAUserWithAPassword()
        ' The name is asked first, then the password; "cAROL" is listed as Carol.
        Reply(Type("cAROL"), Type("c"))
        Click(Users.But_Add)
        Assert.Equal({"Ann", "Bob", "Carol"}, Listed())
        ' A new user also becomes the last user.
        Assert.Equal("Carol", C_INIgetSK("Users", "Last", ""))
        Assert.True(PasswordIs("Carol", "c"))
    End Sub

    <Fact>
    Public Sub ReservedDuplicateAndPasswordlessNamesAreNotAdded()
        Reply(Type("admin"), Press("OK"))
        Click(Users.But_Add)
        Assert.Equal({"This is a reserved name"}, Messages)
        ' A name differing from Ann only in case is not added, and no message box is answered.
        Reply(Type("ANN"))
        Click(Users.But_Add)
        ' Cancelling the password prompt stops the add with a message.
        Reply(Type("Dan"), Type(Nothing), Press("OK"))
        Click(Users.But_Add)
        Assert.Equal({"New user cannot be created without a password"}, Messages)
        Assert.Equal({"Ann", "Bob"}, Listed())
        ' Failed adds leave Bob as the current user.
        Assert.Equal("Bob", UserName)
    End Sub

    <Fact>
    Public Sub RemoveAUserWithTheirSettingsAndHistory()
        ' Writes history for Bob, the current user, so there is a history file to remove.
        Q_Number = 1 : History_Put()
        Assert.True(C_File_Exist(H_INI()))
        Assert.True(Users.But_Remove.Visible)
        ' Bob's password is asked first; No then keeps him.
        Reply(Type("b"), Press("No"))
        Click(Users.But_Remove)
        Assert.Equal({"Ann", "Bob"}, Listed())
        Reply(Type("b"), Press("Yes"))
        Click(Users.But_Remove)
        Assert.Equal({"Ann"}, Listed())
        ' Removing Bob makes the remaining user current, and his settings and history file are
        ' gone.
        Assert.Equal("Ann", UserName)
        Assert.False(C_File_Exist(MyINIfolder & "Sums history for Bob.INI"))
        Assert.Equal("", C_INIgetSK("Bob", "Dat", ""))
        ' With one user left, Remove is hidden.
        Assert.False(Users.But_Remove.Visible)
    End Sub

    <Fact>
    Public Sub ChangePassword()
        ' The old password is asked, then the new one.
        Reply(Type("b"), Type("new"))
        Click(Users.But_ChangePass)
        Assert.True(PasswordIs("Bob", "new"))
        Assert.False(PasswordIs("Bob", "b"))
    End Sub

    <Fact>
    Public Sub AdminResetsPasswordsAndLogsOff()
        Reply(Type("wrong"), Press("OK"))
        Click(Users.But_AdminOn)
        ' A wrong admin password keeps the admin panel hidden.
        Assert.False(Users.Pan_Admin.Visible)
        Reply(Type("admin"))
        Click(Users.But_AdminOn)
        Assert.True(Users.Pan_Admin.Visible)
        Reply(Type("fresh"))
        ' Resets the current user's, Bob's, password without asking for the old one.
        Click(Users.But_ResetUserPass)
        Assert.True(PasswordIs("Bob", "fresh"))
        ' Changing the admin password needs the old one, then the new one.
        Reply(Type("admin"), Type("boss"))
        Click(Users.But_ResetAdminPass)
        Click(Users.But_AdminOff)
        Assert.True(Users.Pan_User.Visible And Not Users.Pan_Admin.Visible)
        Assert.False(PasswordIs("Admin", "admin"))
        Assert.True(PasswordIs("Admin", "boss"))
    End Sub

    <Fact>
    Public Sub ExitRemembersTheChosenUser()
        Users.Lst_Users.SelectedItem = "Ann"
        Click(Users.But_ExitU)
        Assert.True(Users.IsDisposed)
        ' Exit stores the chosen user as the last user.
        Assert.Equal("Ann", C_INIgetSK("Users", "Last", ""))
    End Sub
End Class

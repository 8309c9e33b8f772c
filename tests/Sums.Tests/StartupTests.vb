''' <summary>
''' Tests the start screen, which uses the real settings folder on the drive of the running program
''' rather than the temporary one. The constructor copies any existing folder aside and deletes it.
''' Dispose deletes whatever the tests made and puts the copy back. Most tests click buttons on the
''' default Frm_Startup instance, with replies queued for the dialogs those buttons open.
''' </summary>
Public Class StartupTests
    Inherits IniFolderTest

    ' Load makes the settings folder beside the running program (here the test runner), as the
    ' program does: a folder already there is set aside and put back afterwards.
    Private ReadOnly RealFolder As String = Mid(Application.StartupPath, 1, 3) & "Zenvodor.INI"
    ''' <summary>
    ''' A new GUID per instance keeps two set-aside copies from colliding.
    ''' </summary>
    Private ReadOnly SetAside As String = IO.Path.Combine(IO.Path.GetTempPath(), "SumsSetAside" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        If My.Computer.FileSystem.DirectoryExists(RealFolder) Then
            My.Computer.FileSystem.CopyDirectory(RealFolder, SetAside)
            My.Computer.FileSystem.DeleteDirectory(RealFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub

    Public Overrides Sub Dispose()
        ' The folder made by the test must go first, so that the copy back lands in an empty
        ' place.
        If My.Computer.FileSystem.DirectoryExists(RealFolder) Then _
            My.Computer.FileSystem.DeleteDirectory(RealFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
        If My.Computer.FileSystem.DirectoryExists(SetAside) Then
            My.Computer.FileSystem.CopyDirectory(SetAside, RealFolder)
            My.Computer.FileSystem.DeleteDirectory(SetAside, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub StartMakesTheSettingsAndAsksForTheLastUser()
        My.Computer.FileSystem.CreateDirectory(RealFolder)
        INI_File = RealFolder & "\Sums.ini"
        C_INIputSK("Main", "INI vsn", "0")
        C_INIputSK("Users", "List", "Old:")
        ' Seeds version 0 settings with an old user list and a saved window position.
        PutINI("Form Position", "Sums", "321 234", RealFolder & "\FormLocation.INI")
        Using Start As New Frm_Startup
            Start.Show()
            Assert.Equal(RealFolder & "\Sums.ini", INI_File)
            ' Loading upgrades the version to 1 and empties the old user list.
            Assert.Equal("1", C_INIgetSK("Main", "INI vsn", ""))
            Assert.Equal("", C_INIgetSK("Users", "List", ""))
            Assert.Equal("Are you Nobody ?", Start.Lab_UserName.Text)
            ' The saved "321 234" becomes the window's position.
            Assert.Equal(New Point(321, 234), Start.DesktopLocation)
            C_INIputSK("Users", "Last", "Ann")
            C_INIputSK("Ann", "Plus1", "17")
            Start.Location = New Point(111, 99)
            Start.Close()
            ' Closing writes the window's position back as "x y".
            Assert.Equal("111 99", C_INIgetFSK(RealFolder & "\FormLocation.INI", "Form Position", "Sums", ""))
        End Using
        Using Start As New Frm_Startup
            Start.Show()
            Assert.Equal("Are you Ann ?", Start.Lab_UserName.Text)
            ' The second start reads Last and loads that user's stored options.
            Assert.Equal(17, Plus1)
            Start.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VbugGetsTheFileNames()
        UserName = DebugUser
        Reply(Press("OK"))
        My.Forms.Frm_Startup.D_InfoDisplay(DebugUser)
        ' The debug user gets a message giving the settings file, its version and the history
        ' file.
        Assert.Equal({"MyINIfolder=" & INI_File & " vsn 1" & vbCr & "History=" & H_INI() & vbCr}, Messages)
    End Sub

    <Fact>
    Public Sub YesWarnsNobodyThenOpensTheQuiz()
        ' Nobody first gets a warning to acknowledge, then the quiz opens and is closed by the
        ' second reply.
        Reply(Press("OK"), CloseIt())
        Click(My.Forms.Frm_Startup.But_UserYes)
        Assert.StartsWith("User name is set to 'Nobody'.", Messages(0))
        Assert.IsType(Of Frm_Main)(LastClosed)
    End Sub

    <Fact>
    Public Sub YesAsksAUserForThePassword()
        AddUser("Ann", "secret")
        Reply(Type("secret"), CloseIt())
        Click(My.Forms.Frm_Startup.But_UserYes)
        Assert.Equal("Sums for Ann", LastClosed.Text)
        ' A wrong password keeps the quiz closed.
        Reply(Type("wrong"), Press("OK"))
        Click(My.Forms.Frm_Startup.But_UserYes)
        Assert.Equal({"Wrong password"}, Messages)
        ' A wrong password shows a message and no quiz is opened.
        Assert.Equal(0, Application.OpenForms.OfType(Of Frm_Main).Count())
    End Sub

    <Fact>
    Public Sub NoChoosesAnotherUser()
        AddUser("Ann", "a")
        AddUser("Bob", "b")
        ' The reply receives the modal Users screen, picks Ann and exits it, as a user would.
        Reply(Sub(Window)
                  Dim Users As Frm_Users = CType(Window, Frm_Users)
                  Users.Lst_Users.SelectedItem = "Ann"
                  Click(Users.But_ExitU)
              End Sub)
        Click(My.Forms.Frm_Startup.But_UserNo)
        Assert.Equal("Are you Ann ?", My.Forms.Frm_Startup.Lab_UserName.Text)
    End Sub

    <Fact>
    Public Sub OptionsAndHistoryOpensItsScreen()
        Reply(CloseIt())
        Click(My.Forms.Frm_Startup.But_Options_n_History)
        Assert.Equal("Sums: Options and History for Nobody", LastClosed.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheStartScreen()
        ' Not in a Using block, because Exit disposes the form.
        Dim Start As New Frm_Startup
        Start.Show()
        Click(Start.But_Exit)
        Assert.True(Start.IsDisposed)
    End Sub
End Class

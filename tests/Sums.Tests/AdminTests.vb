''' <summary>
''' Tests the options and history screen against a temporary INI folder for each test. The
''' constructor adds Ann and Bob with passwords, stores options for each, and writes two history
''' sessions for Ann. Ann's options are stored last, so she is the current user. It then changes
''' Plus1 and the Plus option in memory, so tests can check that opening the screen reloads the
''' stored options rather than showing what the quiz last held. Open keeps the form for Dispose.
''' LogOn answers the admin password prompt, and later steps rely on admin mode.
''' </summary>
Public Class AdminTests
    Inherits IniFolderTest

    ''' <summary>
    ''' Set by Open and disposed in Dispose, so a test that fails partway does not leave the form
    ''' open.
    ''' </summary>
    Private Admin As Frm_Admin

    ''' <summary>Stores a user's options with Plus1 and Minus1 at Range and only Test ticked.</summary>
    Private Shared Sub StoreOptions(ByVal Name As String, ByVal Range As UShort, ByVal Test As Short)
        UserName = Name
        Plus1 = Range : Plus2 = 5 : Minus1 = Range : Minus2 = 5 : Mult1 = 5 : Mult2 = 5 : Div1 = 2 : Div2 = 2 : Tab1 = 2 : Tab2 = 2
        ' Clearing every option first means exactly one test type, Test, is stored ticked.
        Array.Clear(Q_Options, 0, Q_Options.Length)
        Q_Options(Test) = True
        User.UserInfoPut()
    End Sub

    Public Sub New()
        AddUser("Ann", "a")
        AddUser("Bob", "b")
        StoreOptions("Bob", 30, Q_Divide)
        ' Stored after Bob's, so UserName is left as Ann and her history is written next.
        StoreOptions("Ann", 20, Q_Multiply)
        ' Two sessions of history for Ann: two answers, then one.
        Num1 = 2 : Num2 = 3 : MathSign = " X" : Q_Type = Q_Multiply : HistYesNo = "  Correct"
        ' Restarting at question 1 is what begins a second session: Session 1 holds questions 1
        ' and 2 and Session 2 holds question 1, as History() expects below.
        For Each Number As Short In {1, 2, 1}
            ' Gives answers 6, 7 and 6, one for each question number.
            Q_Number = Number : ActualAnswer = CUShort(5 + Number)
            History_Put()
        Next
        ' The quiz last loaded someone else's options.
        Plus1 = 5 : Q_Options(Q_Plus) = True
    End Sub

    Public Overrides Sub Dispose()
        If Admin IsNot Nothing Then Admin.Dispose()
        MyBase.Dispose()
    End Sub

    Private Function Open() As Frm_Admin
        Admin = New Frm_Admin
        Admin.Show()
        Return Admin
    End Function

    Private Sub LogOn()
        ' The admin button opens a password prompt, so its reply must be queued before the click;
        ' the button's new text confirms that admin mode is on.
        Reply(Type("admin"))
        Click(Admin.But_AdminOnOff)
        Assert.Equal("Admin Logoff", Admin.But_AdminOnOff.Text)
    End Sub

    Private Function History() As String()
        ' Thirteen characters is exactly "*** Session 1" or "  1: Multiply", so whatever follows
        ' on each line does not affect the comparison.
        Return Admin.Lst_Hist.Items.Cast(Of String).Select(Function(Line) Line.Substring(0, 13)).ToArray()
    End Function

    <Fact>
    Public Sub ShowsTheUsersOptionsAndWholeHistory()
        ' A score past 32767 is added, and read back with the options.
        Userscore = 32767
        ' Adding 1 to 32767 gives 32768, which is past the Short range; the result comes back
        ' formatted with a thousands separator.
        Assert.Equal(Format(32768, "#,##0"), User_ScoreAdd(1))
        C_INIputSK("Ann", "Score", "32768")
        Open()
        Assert.Equal(32768, Userscore)
        Assert.Equal("Options and History for Ann", Admin.Lab_User.Text)
        ' 20 comes from StoreOptions, not the 5 placed in memory by the constructor.
        Assert.Equal(20D, Admin.Spin_Plus1.Value)
        Assert.Equal(20D, Admin.Spin_Minus1.Value)
        Assert.True(Admin.Chk_Multiply.Checked And Not Admin.Chk_Plus.Checked)
        Assert.Equal({"*** Session 1", "  1: Multiply", "  2: Multiply", "*** Session 2", "  1: Multiply"}, History())
        ' Outside admin mode the user list and the Adopt button are hidden.
        Assert.False(Admin.Lst_Users.Visible Or Admin.But_AdoptChanges.Visible)
    End Sub

    <Fact>
    Public Sub AUserWithoutHistorySaysSo()
        UserName = "Bob"
        Open()
        Assert.Equal({"No history for Bob"}, Admin.Lst_Hist.Items.Cast(Of String))
        ' Bob's stored range of 30 is still shown even though he has no history.
        Assert.Equal(30D, Admin.Spin_Plus1.Value)
    End Sub

    <Fact>
    Public Sub SoundIsSwitchedForTheUser()
        Open()
        Assert.Equal("Sound Off", Admin.But_Sound.Text)
        Click(Admin.But_Sound)
        Assert.Equal("Sound On", Admin.But_Sound.Text)
        ' Each click flips the setting and writes it at once under the current user's section.
        Assert.Equal("False", C_INIgetSK("Ann", "Sound", ""))
        Click(Admin.But_Sound)
        Assert.Equal("True", C_INIgetSK("Ann", "Sound", ""))
    End Sub

    <Fact>
    Public Sub AdminChoosesAUserAndAdoptsChanges()
        Open()
        LogOn()
        Assert.True(Admin.Lst_Users.Visible And Not Admin.But_Sound.Visible)
        ' Choosing a user from the list reloads the label, the spinners and the ticks for that
        ' user.
        Admin.Lst_Users.SelectedItem = "Bob"
        Assert.Equal("Options and History for Bob", Admin.Lab_User.Text)
        Assert.Equal(30D, Admin.Spin_Plus1.Value)
        Assert.True(Admin.Chk_Divide.Checked And Not Admin.Chk_Multiply.Checked)
        Admin.Spin_Plus1.Value = 40
        Admin.Chk_Divide.Checked = False
        ' Any edit made in admin mode reveals Adopt; adopting hides it again.
        Assert.True(Admin.But_AdoptChanges.Visible)
        Click(Admin.But_AdoptChanges)
        Assert.False(Admin.But_AdoptChanges.Visible)
        Assert.Equal("40", C_INIgetSK("Bob", "Plus1", ""))
        Assert.Equal("False", C_INIgetSK("Bob", "Divide", ""))
        ' Plus is stored ticked even though Bob's stored options had only Divide ticked.
        Assert.Equal("True", C_INIgetSK("Bob", "Plus", ""))
        ' Only the selected user's section is written; Ann's value is unchanged.
        Assert.Equal("20", C_INIgetSK("Ann", "Plus1", ""))
        Click(Admin.But_AdminOnOff)
        Assert.Equal("Admin Logon", Admin.But_AdminOnOff.Text)
        Assert.False(User.AdminMode)
    End Sub

    <Fact>
    Public Sub CoupledRangesAndTablesKeepEachOtherRight()
        Open()
        Admin.Spin_Minus2.Value = 25
        ' Before logon the value is kept as typed and no Adopt appears.
        Assert.Equal(25D, Admin.Spin_Minus2.Value)
        Assert.False(Admin.But_AdoptChanges.Visible)
        LogOn()
        Admin.Spin_Minus2.Value = 25
        ' In admin mode Minus2 is held to Ann's Minus1 of 20, so 25 becomes 20.
        Assert.Equal(20D, Admin.Spin_Minus2.Value)
        Admin.Spin_Div1.Value = 9
        ' Raising Div1 above Div2 pulls Div2 up with it; the table spinners behave the same way.
        Assert.Equal(9D, Admin.Spin_Div2.Value)
        Admin.Spin_Tab1.Value = 7
        Assert.Equal(7D, Admin.Spin_Tab2.Value)
        Assert.Equal("7", Admin.Lab_Tab1.Text)
        Admin.Chk_TableOne.Checked = True
        Admin.Chk_TableAll.Checked = True
        ' The two table boxes exclude each other: ticking one unticks the other.
        Assert.False(Admin.Chk_TableOne.Checked)
        Admin.Chk_TableOne.Checked = True
        Assert.False(Admin.Chk_TableAll.Checked)
    End Sub

    <Fact>
    Public Sub AdminRemovesAHistorySession()
        Open()
        LogOn()
        ' After each click the screen refuses the close that the button's Cancel result asks for,
        ' whether a session was removed or not.
        For Each Entry As String In {"1", Nothing}
            ' Nothing makes Type press Cancel, so the second pass removes no session.
            Reply(Type(Entry))
            Click(Admin.But_KillHist)
            Admin.Close()
            Assert.True(Admin.Visible And User.AdminMode)
            Assert.Equal({"*** Session 2", "  1: Multiply"}, History())
        Next
    End Sub

    <Fact>
    Public Sub HistorySessionsAreNumberedUntilTheHistoryIsRemoved()
        Assert.Equal(2, CInt(Get_SessionNo()))
        ' The session asked for is removed, not the current one.
        History_Session_Zap(1)
        ' With the current session number, the first line read is still the header of Session 2.
        Assert.StartsWith("*** Session 2 on ", History_Get(1))
        SessionNo = 1
        ' Session 1 was removed, so reading it gives an empty string.
        Assert.Equal("", History_Get(1))
        History_FullZap()
        Assert.Equal(0, CInt(Get_SessionNo()))
        ' With no history left, question 1 starts numbering again from Session 1.
        Q_Number = 1 : History_Put()
        SessionNo = 1
        Assert.StartsWith("*** Session 1 on ", History_Get(1))
        ' Nothing is written for Nobody.
        UserName = Nobody
        History_Put()
        Assert.False(C_File_Exist(H_INI()))
    End Sub

    <Fact>
    Public Sub EditUsersOpensTheUsersScreen()
        Open()
        ' The Users screen opens modally; CloseIt closes it and keeps it for the type check.
        Reply(CloseIt())
        Click(Admin.But_EditUsers)
        Assert.IsType(Of Frm_Users)(LastClosed)
    End Sub

    <Fact>
    Public Sub ExitWarnsOfChangesNotAdoptedAndEndsAdminMode()
        Open()
        LogOn()
        Admin.Spin_Plus1.Value = 50
        Reply(Press("OK"))
        Click(Admin.But_Exit)
        Assert.Equal({"You have not adopted your changes, they will be ignored"}, Messages)
        Assert.True(Admin.IsDisposed)
        Assert.False(User.AdminMode)
        ' The warning is shown, the form is disposed and admin mode ends, but Ann's stored Plus1
        ' keeps its old value.
        Assert.Equal("20", C_INIgetSK("Ann", "Plus1", ""))
    End Sub
End Class

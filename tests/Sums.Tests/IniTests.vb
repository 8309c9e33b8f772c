''' <summary>
''' Tests the INI helpers. Lookups ignore the case of section and key, and a missing key or file
''' gives the default. A later put replaces the value. "¬" as the value removes a key, and "¬" as
''' both key and value removes the whole section. Characters above 127 read back unchanged.
''' </summary>
Public Class IniTests
    Inherits IniFolderTest

    <Fact>
    Public Sub ValueIsReadBackAndMissingKeyGivesDefault()
        C_INIputSK("Users", "List", "Ann:Bob:")
        C_INIputSK("Users", "List", "Ann:")
        ' The second put replaced the first value, and the lookup matched despite the different
        ' case.
        Assert.Equal("Ann:", C_INIgetSK("users", "LIST", ""))
        Assert.Equal("x", C_INIgetSK("Users", "Missing", "x"))
        Assert.Equal("x", C_INIgetFSK(MyINIfolder & "None.ini", "Users", "List", "x"))
    End Sub

    <Fact>
    Public Sub KeyAndSectionAreRemoved()
        C_INIputSK("Ann", "Plus1", "7")
        C_INIputSK("Ann", "Plus2", "8")
        C_INIputSK("Bob", "Plus1", "9")
        C_INIputSK("Ann", "Plus1", "¬")
        Assert.Equal("", C_INIgetSK("Ann", "Plus1", ""))
        Assert.Equal("8", C_INIgetSK("Ann", "Plus2", ""))
        ' The whole Ann section goes, while Bob's is untouched.
        C_INIputSK("Ann", "¬", "¬")
        Assert.Equal("", C_INIgetSK("Ann", "Plus2", ""))
        Assert.Equal("9", C_INIgetSK("Bob", "Plus1", ""))
    End Sub

    <Fact>
    Public Sub ValueAbove127RoundTrips()
        Dim Scrambled As String = Chr(158) & Chr(157) & Chr(156)
        C_INIputSK("Ann", "Dat", Scrambled)
        Assert.Equal(Scrambled, C_INIgetSK("Ann", "Dat", ""))
    End Sub
End Class

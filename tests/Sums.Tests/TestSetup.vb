' Runs the tests one at a time: the program keeps its state in shared modules.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's INI files at a new temporary folder for each test, as
''' C_CreateMyINIfolder does for the real one, and removes the folder afterwards.
''' </summary>
Public MustInherit Class IniFolderTest
    Implements IDisposable
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "SumsTest" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        MsgBoxTitle = "Sums"
        My.Computer.FileSystem.CreateDirectory(Folder)
        MyINIfolder = Folder & "\"
        INI_File = MyINIfolder & "Sums.ini"
        UserName = Nobody
        User.AdminModeOff()
        User.Initialise(New Form)
    End Sub

    ''' <summary>Adds a user with a password, as the Users screen's Add does.</summary>
    Protected Shared Sub AddUser(ByVal Name As String, ByVal Password As String)
        Reply(Type(Password))
        Assert.True(User.NewPass(Name))
        User.UserAdd(Name)
    End Sub

    ''' <summary>Runs Action, and fails with Message when it has not ended after ten seconds.</summary>
    Protected Shared Sub EndsInTime(ByVal Action As Action, ByVal Message As String)
        Dim TestThread As Threading.Thread = Threading.Thread.CurrentThread
        Using Watchdog As New Threading.Timer(Sub() TestThread.Abort(), Nothing, 10000, Threading.Timeout.Infinite)
            Try
                Action()
            Catch Frozen As Threading.ThreadAbortException
                Threading.Thread.ResetAbort()
                Assert.Fail(Message)
            End Try
        End Using
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        My.Computer.FileSystem.DeleteDirectory(Folder, FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Sub
End Class

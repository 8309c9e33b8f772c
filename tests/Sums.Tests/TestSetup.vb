' Runs the tests one at a time: the program keeps its state in shared modules.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's INI files at a new temporary folder for each test, as
''' C_CreateMyINIfolder does for the real one, and removes the folder afterwards.
''' </summary>
Public MustInherit Class IniFolderTest
    Implements IDisposable

    Protected Sub New()
        MsgBoxTitle = "Sums"
        MyINIfolder = IO.Path.Combine(IO.Path.GetTempPath(), "SumsTest" & Guid.NewGuid().ToString("N")) & "\"
        My.Computer.FileSystem.CreateDirectory(MyINIfolder)
        INI_File = MyINIfolder & "Sums.ini"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        My.Computer.FileSystem.DeleteDirectory(MyINIfolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Sub
End Class

''' <summary>
''' Tests the help text taken from the Info resource. C_ShowInfo fills a list box with one section's
''' lines, wrapped to a given width, and returns the section's date. ShowHelp queues a CloseIt reply
''' before clicking a help button, so the modal help window is closed as soon as it appears and then
''' returned for inspection.
''' </summary>
Public Class HelpTests
    Inherits IniFolderTest

    <Fact>
    Public Sub EachSectionShowsItsDateAndWrapsItsLines()
        For Each Section As String In {"[About]", "[Rules]", "[AdminHelp]"}
            Dim Box As New ListBox
            InfoID = Section
            Assert.Equal("15 December 2026", C_ShowInfo(Box, 99))
            Dim Blank As Integer = 0
            For Each Line As String In Box.Items
                ' A single space marks a blank line; blank lines are counted, not length-checked.
                If Line = " " Then Blank += 1 : Continue For
                Assert.InRange(Line.Length, 1, 99)
                ' Markup lines starting with # or [ are never shown, and wrapped lines carry no
                ' trailing space.
                Assert.False(Line.StartsWith("#") Or Line.StartsWith("[") Or Line.EndsWith(" "), Line)
            Next
            Assert.True(Blank > 0, Section)
            ' More lines than the section has, less its label and date: long lines were wrapped.
            Dim Text As String = My.Resources.Info.Substring(My.Resources.Info.IndexOf(Section))
            If Text.IndexOf(vbCrLf & "[") > 0 Then Text = Text.Substring(0, Text.IndexOf(vbCrLf & "["))
            ' Splitting on CR counts the section's lines.
            Dim SourceLines As Integer = Text.Split(CChar(vbCr)).Length - 2
            Assert.True(Box.Items.Count > SourceLines + Blank, Section)
        Next
        ' A word longer than the width is cut.
        Dim Narrow As New ListBox
        InfoID = "[About]"
        ' EndsInTime fails the test if wrapping at width 3 never finishes.
        EndsInTime(Sub() C_ShowInfo(Narrow, 3), "A word longer than the width was never cut")
        ' A word wider than 3 characters is split across lines, as Sum then s.
        Assert.Equal({"Sum", "s ", "Vsn", "2.5"}, Narrow.Items.Cast(Of String).Take(4))
    End Sub

    Private Shared Function ShowHelp(ByVal Button As Control) As Frm_Help
        Reply(CloseIt())
        Click(Button)
        Return CType(LastClosed, Frm_Help)
    End Function

    <Fact>
    Public Sub AboutAndUserGuideShowTheirSections()
        Using Start As New Frm_Startup
            ' Each button opens its own section, which the first line or the title identifies.
            Dim About As Frm_Help = ShowHelp(Start.PicBut_Menu_About)
            Assert.Equal("Sums: 15 December 2026", About.Text)
            Assert.Contains("Sums  Vsn 2.5", About.ListBox1.Items.Cast(Of String))
            Dim Guide As Frm_Help = ShowHelp(Start.PicBut_UserGuide)
            Assert.Equal("How to answer", Guide.ListBox1.Items(0))
        End Using
    End Sub

    <Fact>
    Public Sub TestGuideShowsAdminHelp()
        Using Admin As New Frm_Admin
            Admin.Show()
            Dim Guide As Frm_Help = ShowHelp(Admin.But_TestGuide)
            Assert.Equal("Options & History", Guide.ListBox1.Items(0))
            Admin.Close()
        End Using
    End Sub
End Class

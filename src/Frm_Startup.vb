' Startup form that confirms who the user is before opening the main form. On load it sets the
' shared message-box title, calls C_CreateMyINIfolder, restores the window position and loads the
' last user; closing saves the position under the same title. The buttons open sub-forms through
' Common.Launch_SubForm and refresh the user label wherever the user may have changed.
Imports sums.Common
Imports sums.C_ShortINI
Public Class Frm_Startup
#Region "Form, Button Actions"

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title also serves as the form-position key in both C_INIgetFormPosn and
        ' C_INIputFormPosn.
        C_ShortINI.MsgBoxTitle = "Sums" : Me.Text = C_ShortINI.MsgBoxTitle & Version
        C_CreateMyINIfolder()
        C_INIgetFormPosn(Me, C_ShortINI.MsgBoxTitle)
        User.Initialise(Me)

        ' These two calls must come before the reads of Common.UserName below.
        User.LastUserGet()
        User.UserInfoGet()
        D_InfoDisplay(Common.UserName)                 ' ommit Info parameter
        Me.Lab_UserName.Text = "Are you " & Common.UserName & " ?"
    End Sub
    Sub D_InfoDisplay(ByVal UserName As String, Optional ByVal Info As String = "") ' add optional Info parameter
        ' The info box appears only for DebugUser.
        If UserName = DebugUser Then
            MsgBox("MyINIfolder=" & C_ShortINI.INI_File & " vsn " & INIversion & vbCr & _
            "History=" & HistoryStuff.H_INI & vbCr & _
                    Info, vbInformation, C_ShortINI.MsgBoxTitle & " " & UserName)
        End If
    End Sub
    Private Sub But_UserYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_UserYes.Click
        ' AndAlso means PassOK is asked only when UserNoneMsg returns False; if either returns
        ' True the main form opens.
        If Not User.UserNoneMsg("Eg: Test Options, History file") AndAlso Not User.PassOK(Common.UserName) Then
            Exit Sub
        End If
        ' This form stays hidden while Frm_Main is launched and is shown again after
        ' Launch_SubForm returns.
        Me.Hide : Common.Launch_SubForm(Me, Frm_Main) : Me.Show()

    End Sub

    Private Sub But_UserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_UserNo.Click
        Common.Launch_SubForm(Me, Frm_Users)
        ' Frm_Users may have changed Common.UserName, so the question is rebuilt.
        Me.Lab_UserName.Text = "Are you " & Common.UserName & " ?"
    End Sub

    Private Sub ThisFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        C_INIputFormPosn(Me, C_ShortINI.MsgBoxTitle)
    End Sub

    Private Sub But_Menu_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBut_Menu_About.Click
        ' InfoID is set before launching so Frm_Help picks the About topic.
        Common.InfoID = HelpAbout
        Frm_Help.Caller(Me)
        Common.Launch_SubForm(Me, Frm_Help)
    End Sub

    Private Sub UserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBut_UserGuide.Click
        Common.InfoID = HelpRules
        Frm_Help.Caller(Me)
        Common.Launch_SubForm(Me, Frm_Help)
    End Sub
    Private Sub But_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Exit.Click
        Me.Close()
    End Sub

    Private Sub But_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Options_n_History.Click
        Common.Launch_SubForm(Me, Frm_Admin)
        ' Frm_Admin may also change the user.
        Me.Lab_UserName.Text = "Are you " & Common.UserName & " ?"

    End Sub
#End Region
End Class

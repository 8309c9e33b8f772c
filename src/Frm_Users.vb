''' <summary>
''' Lets the person at the keyboard choose the current user, add and remove users, change passwords,
''' and reach an admin panel for password resets. Load places the form over Frm_Startup, fills the
''' list from the shared NameList and NumberOfUsers after User.UserListGet, and starts with the user
''' panel showing. Picking a list entry sets the shared UserName, which every button handler then
''' acts on. UpdateForm must run after any change to UserName or the user count so the buttons
''' match. Closing the form in any way saves the last user and turns admin mode off.
''' </summary>
Public Class Frm_Users
    '=========================================================================================
    Private Sub Frm_Users_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        User.LastUserPut()
        User.AdminModeOff()
    End Sub
    '=========================================================================================
    Private Sub Frm_Users_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LocateSubForm(Frm_Startup, Me)
        Text = MsgBoxTitle & ": Select, Add & Remove Users"
        RefreshList()
        AdminPanelOn(False)
        UpdateForm()
    End Sub
    '=========================================================================================
    Private Sub RefreshList()
        Lst_Users.Items.Clear()
        User.UserListGet()
        If NumberOfUsers > 0 Then
            For I As Int16 = 0 To NumberOfUsers - 1
                ' Blank entries in NameList are skipped, so the list can hold fewer items than
                ' NumberOfUsers.
                If NameList(I) <> "" Then Lst_Users.Items.Add(NameList(I))
            Next I
        End If
        Lab_SelectedUser.Text = UserName & " selected"
    End Sub
    '=========================================================================================
    Private Sub UpdateForm()
        ' Exit is offered only once a user is selected, and Remove only while more than one user
        ' exists.
        But_ExitU.Visible = UserName <> ""
        Lab_SelectedUser.Text = UserName & " selected"
        But_Remove.Visible = NumberOfUsers > 1
        But_ChangePass.Visible = NumberOfUsers > 0
    End Sub
    '=========================================================================================
    Private Sub Lst_Users_UserSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lst_Users.SelectedIndexChanged
        ' Changes that leave no selected text are ignored, so UserName keeps its previous value.
        If Lst_Users.Text = "" Then Exit Sub
        UserName = Lst_Users.Text
        UpdateForm()
    End Sub
    '=========================================================================================
    Private Sub PicBut_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Add.Click
        Dim OldOne As String = UserName
        GetInput.Initialise(Me, "Enter new name", 12, Q_Alpha, True, "")
        Launch_SubForm(Me, GetInput)
        ' An empty answer from the input form ends the add with nothing changed.
        If Q_Answer = "" Then Exit Sub
        ' Forces the first letter to upper case and the rest to lower case, e.g. "jOHN" becomes
        ' "John". The reserved-name and duplicate checks below compare this normalised form.
        UserName = UCase(Mid(Q_Answer, 1, 1)) & LCase(Mid(Q_Answer, 2))
        Select Case UserName
            Case Nobody, AdminUser, "Administrator"
                MsgBox("This is a reserved name", MsgBoxStyle.Information, "NewUser")
                UserName = OldOne : Exit Sub
        End Select
        ' A duplicate name is rejected without a message. Each early exit restores OldOne so the
        ' current selection is unchanged.
        For I As Integer = 0 To (NumberOfUsers - 1)
            If NameList(I) = UserName Then UserName = OldOne : Exit Sub
        Next I
        ' The user is added only after NewPass returns True.
        If User.NewPass(UserName) = False Then UserName = OldOne : Exit Sub
        User.UserAdd(UserName)
        User.LastUserPut()
        RefreshList() : UpdateForm() : Exit Sub
    End Sub
    '=========================================================================================
    Private Sub But_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Remove.Click
        ' The selected user's password must pass before the removal is confirmed.
        If User.PassOK(UserName) = False Then Exit Sub
        If MsgBox("Are you sure you want to remove " & UserName & " ?", _
                                            vbYesNo + vbQuestion + vbDefaultButton2, MsgBoxTitle & ": Remove user " & UserName) <> vbYes Then Exit Sub
        User.UserRemove()
        RefreshList()
        ' After removal, the first remaining list entry becomes the selected user.
        UserName = Lst_Users.Items(0)
        UpdateForm()
    End Sub
    '=========================================================================================
    Private Sub But_ChangePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_ChangePass.Click
        User.ChangePass(UserName)
    End Sub
    '=========================================================================================
    Private Sub AdminPanelOn(ByVal OnOff As Boolean)
        Pan_Admin.Visible = OnOff
        Pan_User.Visible = Not OnOff
        ' Moves the admin panel to the user panel's position so it takes the same place on the
        ' form.
        If OnOff Then Pan_Admin.Top = Pan_User.Top
    End Sub
    '=========================================================================================
    Private Sub But_ResetUserPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_ResetUserPass.Click
        User.ResetUserPasswordByAdmin(UserName)
    End Sub
    '=========================================================================================
    Private Sub But_AdminOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_AdminOn.Click
        User.AdminModeOn()
        ' The panel follows User.AdminMode rather than True, so it stays hidden if AdminModeOn did
        ' not switch admin mode on.
        AdminPanelOn(User.AdminMode)
    End Sub
    '=========================================================================================
    Private Sub But_AdminOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_AdminOff.Click
        User.AdminModeOff()
        AdminPanelOn(False)
    End Sub
    '=========================================================================================
    Private Sub But_ResetAdminPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_ResetAdminPass.Click
        ' Changes the admin account's password by passing AdminUser as the user name.
        User.ChangePass(AdminUser)
    End Sub
    '=========================================================================================
    Private Sub But_Exit_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_ExitU.Click, But_ExitA.Click
        ' Saves the last user before closing. FormClosing also saves it and turns admin mode off.
        User.LastUserPut()
        Me.Close()
    End Sub
    '=========================================================================================
End Class

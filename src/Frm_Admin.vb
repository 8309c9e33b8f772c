' Shows and edits one user's per-user question options (plus, minus, multiply, divide and tables),
' and lists that user's history. Load places the form, applies admin-mode visibility, then fills
' the user list and history. Option controls are loaded from shared values refreshed by
' User.UserInfoGet. In admin mode an edit reveals the adopt button, and only clicking it copies
' the control values back and calls User.UserInfoPut. Picking a user replaces the shared UserName
' and reloads options and history, and the StopClose flag lets the history-delete button swallow
' one close request.
Imports System
Imports System.Windows.Forms

Partial Public Class Frm_Admin

    ''' <summary>
    ''' One-shot flag: when set, the next FormClosing is cancelled and the flag is cleared, so only
    ''' a single close request is refused.
    ''' </summary>
    Private StopClose As Boolean
    ''' <summary>
    ''' Only a close that actually goes through turns admin mode off; a refused close leaves the
    ''' mode as it was.
    ''' </summary>
    Private Sub Frm_Admin_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        If StopClose Then
            e.Cancel = True
            StopClose = False
        Else
            User.AdminModeOff()
        End If

    End Sub

    Private Sub Frm_Admin_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        LocateSubForm(Frm_Startup, Me)                                  ' position alongside caller

        AdminMode_Secure()

        Build_UserList()

        Build_History()

    End Sub

    ''' <summary>
    ''' The user list and history-delete button appear only in admin mode, and the sound button only
    ''' outside it. Build_Options is called so the controls reload and the adopt button is hidden
    ''' after a mode change.
    ''' </summary>
    Public Sub AdminMode_Secure()

        Lab_Select_User.Visible = User.AdminMode
        Lst_Users.Visible = User.AdminMode
        But_KillHist.Visible = User.AdminMode

        Lab_AdminOnly.Visible = Not User.AdminMode
        But_Sound.Visible = Not User.AdminMode

        Build_Options()

        If User.AdminMode Then
            But_AdminOnOff.Text = "Admin Logoff"
        Else
            But_AdminOnOff.Text = "Admin Logon"
        End If

    End Sub

    Public Sub Build_Options()

        ' Refreshes the shared option values for the current UserName before they are copied into
        ' the controls.
        User.UserInfoGet()

        Spin_Plus1.Value = Plus1
        Spin_Plus2.Value = Plus2

        Spin_Minus1.Value = Minus1
        Spin_Minus2.Value = Minus2

        Spin_Mult1.Value = Mult1
        Spin_Mult2.Value = Mult2

        Spin_Div1.Value = Div1
        Spin_Div2.Value = Div2

        Spin_Tab1.Value = Tab1
        Spin_Tab2.Value = Tab2
        Lab_Tab1.Text = Tab1

        Chk_Plus.Checked = Q_Options(Q_Plus)
        Chk_Minus.Checked = Q_Options(Q_Minus)
        Chk_Multiply.Checked = Q_Options(Q_Multiply)
        Chk_Divide.Checked = Q_Options(Q_Divide)

        Chk_TableOne.Checked = Q_Options(Q_TableOne)
        Chk_TableAll.Checked = Q_Options(Q_TableAll)

        ' The button names the action a click will take, so with sound off it reads "Sound On".
        Select Case SoundFlag
            Case False
                But_Sound.Text = "Sound On"
            Case True
                But_Sound.Text = "Sound Off"
        End Select

        Lab_User.Text = "Options and History for " & UserName

        Text = "Sums: " & Lab_User.Text

        ' Writing the spin and check values above raises their change handlers, which reveal this
        ' button in admin mode; hiding it last clears that false pending state.
        But_AdoptChanges.Visible = False

    End Sub

    Private Sub Build_UserList()

        Dim I As Int16

        Lst_Users.Items.Clear()
        User.UserListGet()

        ' Blank entries are skipped, so the list can hold fewer names than NumberOfUsers.
        If NumberOfUsers > 0 Then
            For I = 0 To NumberOfUsers - 1
                If Not NameList(I) = "" Then Lst_Users.Items.Add(NameList(I))
            Next
        End If

    End Sub

    Private Sub Build_History()

        Dim Session As Int16
        Dim Index As Int16

        Dim Rec_OK As String

        Lst_Hist.Items.Clear()

        ' A result of 0 means no sessions; otherwise it is the highest session number to read.
        Session = Get_SessionNo()

        If Session = 0 Then

            Lst_Hist.Items.Add("No history for " & UserName)

        Else

            ' The For bound is evaluated once at the start, so reusing Session as the counter
            ' still runs 1 to the original value; for 3 sessions that is 3 × 999 History_Get
            ' calls.
            For Session = 1 To Session

                Index = 1
                Do

                    ' SessionNo is shared state and is set before every History_Get read.
                    SessionNo = Session
                    Rec_OK = History_Get(Index)

                    If Not Rec_OK = "" Then Lst_Hist.Items.Add(Rec_OK)

                    Index += 1

                Loop Until Index = 1000

            Next

            ' Sessions can exist yet return no records, so the empty message may still be needed
            ' here.
            If Lst_Hist.Items.Count = 0 Then Lst_Hist.Items.Add("No history for " & UserName)

        End If

    End Sub

    Private Sub Lst_Users_UserSelected(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lst_Users.SelectedIndexChanged

        ' This is only a warning: Build_Options below reloads the new user's values and discards
        ' the unadopted edits.
        If But_AdoptChanges.Visible Then
            MsgBox("You have not adopted your changes for " & UserName & ", they will be ignored", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, C_ShortINI.MsgBoxTitle)
        End If
        UserName = Lst_Users.Text

        Build_Options()
        Build_History()

    End Sub


    Private Sub But_AdoptChanges_Click(ByVal sender As Object, ByVal e As EventArgs) Handles But_AdoptChanges.Click

        ' Hidden before the user check, so even when UserNoneMsg returns True and nothing is
        ' saved, the pending state is cleared.
        But_AdoptChanges.Visible = False
        
        If User.UserNoneMsg("") Then Exit Sub

        Plus1 = Spin_Plus1.Value
        Plus2 = Spin_Plus2.Value

        Minus1 = Spin_Minus1.Value
        Minus2 = Spin_Minus2.Value

        Mult1 = Spin_Mult1.Value
        Mult2 = Spin_Mult2.Value

        Div1 = Spin_Div1.Value
        Div2 = Spin_Div2.Value

        Tab1 = Spin_Tab1.Value
        Tab2 = Spin_Tab2.Value

        Q_Options(Q_Plus) = Chk_Plus.Checked
        Q_Options(Q_Minus) = Chk_Minus.Checked
        Q_Options(Q_Multiply) = Chk_Multiply.Checked
        Q_Options(Q_Divide) = Chk_Divide.Checked
        Q_Options(Q_TableOne) = Chk_TableOne.Checked
        Q_Options(Q_TableAll) = Chk_TableAll.Checked

        ' If every option is unchecked, plus is forced on so at least one option is saved; the
        ' checkbox itself is not updated.
        If Not Q_Options(Q_Plus) And Not Q_Options(Q_Minus) And Not Q_Options(Q_Multiply) And Not Q_Options(Q_Divide) And Not Q_Options(Q_TableOne) And Not Q_Options(Q_TableAll) Then Q_Options(Q_Plus) = True

        User.UserInfoPut()

    End Sub

    Private Sub Plus1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spin_Plus1.ValueChanged, Spin_Plus2.ValueChanged

        ' Ignores changes outside admin mode, including those made when Build_Options loads the
        ' controls.
        If Not User.AdminMode Then Exit Sub
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Minus_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spin_Minus1.ValueChanged, Spin_Minus2.ValueChanged

        If Not User.AdminMode Then Exit Sub
        ' Keeps Minus2 no greater than Minus1: with Minus1 5 and Minus2 set to 8, Minus2 becomes
        ' 5. That assignment raises this handler again, which then finds no conflict.
        If Spin_Minus2.Value > Spin_Minus1.Value Then Spin_Minus2.Value = Spin_Minus1.Value
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Mult1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spin_Mult1.ValueChanged, Spin_Mult2.ValueChanged

        If Not User.AdminMode Then Exit Sub
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Div1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spin_Div1.ValueChanged, Spin_Div2.ValueChanged

        If Not User.AdminMode Then Exit Sub
        ' Keeps Div2 at least Div1, the opposite direction to the minus pair: Div1 6 with Div2 4
        ' makes Div2 6.
        If Spin_Div1.Value > Spin_Div2.Value Then Spin_Div2.Value = Spin_Div1.Value
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Tab1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spin_Tab1.ValueChanged, Spin_Tab2.ValueChanged

        If Not User.AdminMode Then Exit Sub
        ' The label tracks Spin_Tab1 live, and Tab2 is kept at least Tab1.
        Lab_Tab1.Text = Spin_Tab1.Value

        If Spin_Tab1.Value > Spin_Tab2.Value Then Spin_Tab2.Value = Spin_Tab1.Value
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Options_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Plus.CheckedChanged, Chk_Divide.CheckedChanged, Chk_Multiply.CheckedChanged, Chk_Minus.CheckedChanged

        If Not User.AdminMode Then Exit Sub
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Options_TableOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_TableOne.CheckedChanged

        If Not User.AdminMode Then Exit Sub
        ' Checking one table option clears the other, but unchecking one leaves the other alone,
        ' so both may end up off.
        If (Chk_TableOne.Checked = True) Then Chk_TableAll.Checked = False
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub Options_TableAll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_TableAll.CheckedChanged

        If Not User.AdminMode Then Exit Sub
        If (Chk_TableAll.Checked = True) Then Chk_TableOne.Checked = False
        But_AdoptChanges.Visible = True

    End Sub

    Private Sub But_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles But_Exit.Click

        ' The form closes regardless; unadopted edits are dropped.
        If But_AdoptChanges.Visible Then
            MsgBox("You have not adopted your changes, they will be ignored", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, C_ShortINI.MsgBoxTitle)
        End If

        Close()

    End Sub


    Private Sub But_ChangePassword_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' In admin mode the password set is the one for AdminUser; otherwise it is the current
        ' user's.
        If User.AdminMode Then
            User.NewPass(AdminUser)
        Else
            User.ChangePass(UserName)
        End If

    End Sub

    Private Sub PicBut_Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles But_TestGuide.Click
        ' The shared InfoID is set before the help form is launched.
        InfoID = "[AdminHelp]"
        Frm_Help.Caller(Me)
        Launch_SubForm(Me, Frm_Help)
    End Sub

    Private Sub But_AdminOnOff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles But_AdminOnOff.Click

        User.AdminModeFlip()
        ' Re-applied after the flip so visibility, the button caption and the reloaded options
        ' match the new mode.
        AdminMode_Secure()


    End Sub

    Private Sub UserSound(ByVal sender As Object, ByVal e As EventArgs) Handles But_Sound.Click

        ' The caption doubles as the sound state: "Sound On" flips to "Sound Off" and passes True.
        Select Case But_Sound.Text
            Case "Sound On"
                But_Sound.Text = "Sound Off"
                User.SoundOnOff_Flip(True)
            Case "Sound Off"
                But_Sound.Text = "Sound On"
                User.SoundOnOff_Flip(False)
        End Select

    End Sub

    Private Sub EditUsers(ByVal sender As Object, ByVal e As EventArgs) Handles But_EditUsers.Click
        Launch_SubForm(Me, Frm_Users)
    End Sub

    Private Sub But_KillHist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles But_KillHist.Click

        ' Set first: the close that the button's Cancel result asks for is refused whatever is
        ' entered.
        StopClose = True

        ' Val returns 0 for the default "0", for Cancel's empty string and for non-numeric text,
        ' so all of these exit without deleting. An entry of "3" removes session 3 and rebuilds
        ' the list.
        SessionNo = Val(InputBox("Enter history Session number to be removed", "Admin", "0"))
        If SessionNo = 0 Then Exit Sub

        History_Session_Zap(SessionNo)

        Build_History()

    End Sub

End Class

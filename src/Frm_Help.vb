''' <summary>
''' Help window that titles itself and its label from C_ShortINI.MsgBoxTitle and C_ShowInfo's result
''' for ListBox1, hands LocateSubForm the form given to Caller, and closes on But_Exit.
''' </summary>
Public Class Frm_Help 'ALL VARIABLES VISIBLE ONLY IN Frm_Help !!!
    Private FormParent As Form       'Variable to store the Parent Form

    Private Sub Frm_Help_Load(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caller must run before the form loads, or FormParent is still Nothing here.
        LocateSubForm(Me.FormParent, Me)
        Me.Text = C_ShortINI.MsgBoxTitle & ": " & C_ShowInfo(Me.ListBox1, 99)
        ' Copies the finished title, so it must follow the line above.
        Me.Lab.Text = Me.Text
    End Sub

    Public Sub Caller(ByVal Calling_Form As Form)
        Me.FormParent = Calling_Form
    End Sub

    Private Sub But_Exit_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles But_Exit.Click
        Me.Close()
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Users
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Users))
        Me.Lst_Users = New System.Windows.Forms.ListBox()
        Me.Lab_SelectedUser = New System.Windows.Forms.Label()
        Me.Lab_Me = New System.Windows.Forms.Label()
        Me.ToolTip_Users = New System.Windows.Forms.ToolTip(Me.components)
        Me.But_Add = New System.Windows.Forms.Button()
        Me.But_Remove = New System.Windows.Forms.Button()
        Me.But_ChangePass = New System.Windows.Forms.Button()
        Me.But_AdminOn = New System.Windows.Forms.Button()
        Me.But_ResetUserPass = New System.Windows.Forms.Button()
        Me.But_ResetAdminPass = New System.Windows.Forms.Button()
        Me.But_AdminOff = New System.Windows.Forms.Button()
        Me.But_ExitU = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pan_User = New System.Windows.Forms.Panel()
        Me.Pan_Admin = New System.Windows.Forms.Panel()
        Me.But_ExitA = New System.Windows.Forms.Button()
        Me.Pan_User.SuspendLayout()
        Me.Pan_Admin.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lst_Users
        '
        Me.Lst_Users.BackColor = System.Drawing.Color.NavajoWhite
        Me.Lst_Users.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lst_Users.Font = New System.Drawing.Font("Comic Sans MS", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Users.ForeColor = System.Drawing.Color.Black
        Me.Lst_Users.FormattingEnabled = True
        Me.Lst_Users.ItemHeight = 27
        Me.Lst_Users.Location = New System.Drawing.Point(59, 86)
        Me.Lst_Users.Name = "Lst_Users"
        Me.Lst_Users.Size = New System.Drawing.Size(209, 191)
        Me.Lst_Users.Sorted = True
        Me.Lst_Users.TabIndex = 0
        Me.Lst_Users.TabStop = False
        '
        'Lab_SelectedUser
        '
        Me.Lab_SelectedUser.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SelectedUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SelectedUser.ForeColor = System.Drawing.Color.Red
        Me.Lab_SelectedUser.Location = New System.Drawing.Point(0, 294)
        Me.Lab_SelectedUser.Name = "Lab_SelectedUser"
        Me.Lab_SelectedUser.Size = New System.Drawing.Size(320, 32)
        Me.Lab_SelectedUser.TabIndex = 43
        Me.Lab_SelectedUser.Text = "123456789012 selected"
        Me.Lab_SelectedUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_Me
        '
        Me.Lab_Me.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Me.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Me.ForeColor = System.Drawing.Color.Black
        Me.Lab_Me.Location = New System.Drawing.Point(12, 5)
        Me.Lab_Me.Name = "Lab_Me"
        Me.Lab_Me.Size = New System.Drawing.Size(308, 27)
        Me.Lab_Me.TabIndex = 59
        Me.Lab_Me.Text = "List of Users"
        Me.Lab_Me.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'But_Add
        '
        Me.But_Add.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.But_Add.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Add.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.But_Add.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Add.Location = New System.Drawing.Point(7, 67)
        Me.But_Add.Name = "But_Add"
        Me.But_Add.Size = New System.Drawing.Size(104, 32)
        Me.But_Add.TabIndex = 98
        Me.But_Add.Text = "Add a User"
        Me.ToolTip_Users.SetToolTip(Me.But_Add, "Add a new name")
        Me.But_Add.UseVisualStyleBackColor = False
        '
        'But_Remove
        '
        Me.But_Remove.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Remove.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Remove.Location = New System.Drawing.Point(7, 13)
        Me.But_Remove.Name = "But_Remove"
        Me.But_Remove.Size = New System.Drawing.Size(104, 32)
        Me.But_Remove.TabIndex = 100
        Me.But_Remove.Text = "Remove"
        Me.ToolTip_Users.SetToolTip(Me.But_Remove, "Add a new name")
        Me.But_Remove.UseVisualStyleBackColor = False
        '
        'But_ChangePass
        '
        Me.But_ChangePass.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_ChangePass.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_ChangePass.Location = New System.Drawing.Point(135, 13)
        Me.But_ChangePass.Name = "But_ChangePass"
        Me.But_ChangePass.Size = New System.Drawing.Size(163, 32)
        Me.But_ChangePass.TabIndex = 101
        Me.But_ChangePass.Text = "Change Password"
        Me.ToolTip_Users.SetToolTip(Me.But_ChangePass, "Add a new name")
        Me.But_ChangePass.UseVisualStyleBackColor = False
        '
        'But_AdminOn
        '
        Me.But_AdminOn.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_AdminOn.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_AdminOn.Location = New System.Drawing.Point(135, 67)
        Me.But_AdminOn.Name = "But_AdminOn"
        Me.But_AdminOn.Size = New System.Drawing.Size(69, 32)
        Me.But_AdminOn.TabIndex = 102
        Me.But_AdminOn.Text = "Admin"
        Me.ToolTip_Users.SetToolTip(Me.But_AdminOn, "Add a new name")
        Me.But_AdminOn.UseVisualStyleBackColor = False
        '
        'But_ResetUserPass
        '
        Me.But_ResetUserPass.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_ResetUserPass.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_ResetUserPass.Location = New System.Drawing.Point(7, 13)
        Me.But_ResetUserPass.Name = "But_ResetUserPass"
        Me.But_ResetUserPass.Size = New System.Drawing.Size(175, 32)
        Me.But_ResetUserPass.TabIndex = 103
        Me.But_ResetUserPass.Text = "Reset User Password"
        Me.ToolTip_Users.SetToolTip(Me.But_ResetUserPass, "Add a new name")
        Me.But_ResetUserPass.UseVisualStyleBackColor = False
        '
        'But_ResetAdminPass
        '
        Me.But_ResetAdminPass.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_ResetAdminPass.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_ResetAdminPass.Location = New System.Drawing.Point(7, 67)
        Me.But_ResetAdminPass.Name = "But_ResetAdminPass"
        Me.But_ResetAdminPass.Size = New System.Drawing.Size(194, 32)
        Me.But_ResetAdminPass.TabIndex = 101
        Me.But_ResetAdminPass.Text = "Change Admin Password"
        Me.ToolTip_Users.SetToolTip(Me.But_ResetAdminPass, "Add a new name")
        Me.But_ResetAdminPass.UseVisualStyleBackColor = False
        '
        'But_AdminOff
        '
        Me.But_AdminOff.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_AdminOff.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_AdminOff.Location = New System.Drawing.Point(209, 13)
        Me.But_AdminOff.Name = "But_AdminOff"
        Me.But_AdminOff.Size = New System.Drawing.Size(89, 32)
        Me.But_AdminOff.TabIndex = 102
        Me.But_AdminOff.Text = "Admin Off"
        Me.ToolTip_Users.SetToolTip(Me.But_AdminOff, "Add a new name")
        Me.But_AdminOff.UseVisualStyleBackColor = False
        '
        'But_ExitU
        '
        Me.But_ExitU.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_ExitU.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_ExitU.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_ExitU.Location = New System.Drawing.Point(239, 67)
        Me.But_ExitU.Name = "But_ExitU"
        Me.But_ExitU.Size = New System.Drawing.Size(59, 32)
        Me.But_ExitU.TabIndex = 96
        Me.But_ExitU.Text = "Exit"
        Me.But_ExitU.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(308, 27)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Click on a name to select it"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pan_User
        '
        Me.Pan_User.Controls.Add(Me.But_ChangePass)
        Me.Pan_User.Controls.Add(Me.But_ExitU)
        Me.Pan_User.Controls.Add(Me.But_AdminOn)
        Me.Pan_User.Controls.Add(Me.But_Add)
        Me.Pan_User.Controls.Add(Me.But_Remove)
        Me.Pan_User.Location = New System.Drawing.Point(7, 329)
        Me.Pan_User.Name = "Pan_User"
        Me.Pan_User.Size = New System.Drawing.Size(315, 113)
        Me.Pan_User.TabIndex = 104
        '
        'Pan_Admin
        '
        Me.Pan_Admin.Controls.Add(Me.But_ResetAdminPass)
        Me.Pan_Admin.Controls.Add(Me.But_ExitA)
        Me.Pan_Admin.Controls.Add(Me.But_ResetUserPass)
        Me.Pan_Admin.Controls.Add(Me.But_AdminOff)
        Me.Pan_Admin.Location = New System.Drawing.Point(7, 134)
        Me.Pan_Admin.Name = "Pan_Admin"
        Me.Pan_Admin.Size = New System.Drawing.Size(315, 113)
        Me.Pan_Admin.TabIndex = 105
        '
        'But_ExitA
        '
        Me.But_ExitA.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_ExitA.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_ExitA.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_ExitA.Location = New System.Drawing.Point(239, 67)
        Me.But_ExitA.Name = "But_ExitA"
        Me.But_ExitA.Size = New System.Drawing.Size(59, 32)
        Me.But_ExitA.TabIndex = 96
        Me.But_ExitA.Text = "Exit"
        Me.But_ExitA.UseVisualStyleBackColor = False
        '
        'Frm_Users
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.But_ExitU
        Me.ClientSize = New System.Drawing.Size(322, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pan_Admin)
        Me.Controls.Add(Me.Pan_User)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_Me)
        Me.Controls.Add(Me.Lab_SelectedUser)
        Me.Controls.Add(Me.Lst_Users)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Users"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Users"
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.Pan_User.ResumeLayout(False)
        Me.Pan_Admin.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lst_Users As System.Windows.Forms.ListBox
    Friend WithEvents Lab_SelectedUser As System.Windows.Forms.Label
    Friend WithEvents Lab_Me As System.Windows.Forms.Label
    Friend WithEvents ToolTip_Users As System.Windows.Forms.ToolTip
    Friend WithEvents But_ExitU As System.Windows.Forms.Button
    Friend WithEvents But_Add As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents But_Remove As System.Windows.Forms.Button
    Friend WithEvents But_ChangePass As System.Windows.Forms.Button
    Friend WithEvents But_AdminOn As System.Windows.Forms.Button
    Friend WithEvents But_ResetUserPass As System.Windows.Forms.Button
    Friend WithEvents Pan_User As System.Windows.Forms.Panel
    Friend WithEvents Pan_Admin As System.Windows.Forms.Panel
    Friend WithEvents But_ResetAdminPass As System.Windows.Forms.Button
    Friend WithEvents But_ExitA As System.Windows.Forms.Button
    Friend WithEvents But_AdminOff As System.Windows.Forms.Button
End Class

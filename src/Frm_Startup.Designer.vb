<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Startup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Startup))
        Me.PicBut_UserGuide = New System.Windows.Forms.PictureBox
        Me.PicBut_Menu_About = New System.Windows.Forms.PictureBox
        Me.But_Exit = New System.Windows.Forms.Button
        Me.But_UserNo = New System.Windows.Forms.Button
        Me.Lab_UserName = New System.Windows.Forms.Label
        Me.But_UserYes = New System.Windows.Forms.Button
        Me.But_Options_n_History = New System.Windows.Forms.Button
        CType(Me.PicBut_UserGuide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBut_Menu_About, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicBut_UserGuide
        '
        Me.PicBut_UserGuide.Image = CType(resources.GetObject("PicBut_UserGuide.Image"), System.Drawing.Image)
        Me.PicBut_UserGuide.Location = New System.Drawing.Point(284, 204)
        Me.PicBut_UserGuide.Name = "PicBut_UserGuide"
        Me.PicBut_UserGuide.Size = New System.Drawing.Size(54, 49)
        Me.PicBut_UserGuide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBut_UserGuide.TabIndex = 63
        Me.PicBut_UserGuide.TabStop = False
        '
        'PicBut_Menu_About
        '
        Me.PicBut_Menu_About.Image = CType(resources.GetObject("PicBut_Menu_About.Image"), System.Drawing.Image)
        Me.PicBut_Menu_About.Location = New System.Drawing.Point(37, 204)
        Me.PicBut_Menu_About.Name = "PicBut_Menu_About"
        Me.PicBut_Menu_About.Size = New System.Drawing.Size(54, 49)
        Me.PicBut_Menu_About.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBut_Menu_About.TabIndex = 64
        Me.PicBut_Menu_About.TabStop = False
        '
        'But_Exit
        '
        Me.But_Exit.AutoSize = True
        Me.But_Exit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Exit.Location = New System.Drawing.Point(274, 337)
        Me.But_Exit.Name = "But_Exit"
        Me.But_Exit.Size = New System.Drawing.Size(74, 32)
        Me.But_Exit.TabIndex = 62
        Me.But_Exit.Text = "E&xit"
        Me.But_Exit.UseVisualStyleBackColor = False
        '
        'But_UserNo
        '
        Me.But_UserNo.AutoSize = True
        Me.But_UserNo.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_UserNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_UserNo.Location = New System.Drawing.Point(273, 84)
        Me.But_UserNo.Name = "But_UserNo"
        Me.But_UserNo.Size = New System.Drawing.Size(75, 32)
        Me.But_UserNo.TabIndex = 58
        Me.But_UserNo.Text = "&No"
        Me.But_UserNo.UseVisualStyleBackColor = False
        '
        'Lab_UserName
        '
        Me.Lab_UserName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UserName.ForeColor = System.Drawing.Color.Red
        Me.Lab_UserName.Location = New System.Drawing.Point(22, 31)
        Me.Lab_UserName.Name = "Lab_UserName"
        Me.Lab_UserName.Size = New System.Drawing.Size(351, 22)
        Me.Lab_UserName.TabIndex = 60
        Me.Lab_UserName.Text = "Are you xxx"
        Me.Lab_UserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'But_UserYes
        '
        Me.But_UserYes.AutoSize = True
        Me.But_UserYes.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_UserYes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_UserYes.Location = New System.Drawing.Point(26, 84)
        Me.But_UserYes.Name = "But_UserYes"
        Me.But_UserYes.Size = New System.Drawing.Size(75, 32)
        Me.But_UserYes.TabIndex = 59
        Me.But_UserYes.Text = "&Yes"
        Me.But_UserYes.UseVisualStyleBackColor = False
        '
        'But_Options_n_History
        '
        Me.But_Options_n_History.AutoSize = True
        Me.But_Options_n_History.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Options_n_History.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Options_n_History.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Options_n_History.Location = New System.Drawing.Point(26, 337)
        Me.But_Options_n_History.Name = "But_Options_n_History"
        Me.But_Options_n_History.Size = New System.Drawing.Size(154, 32)
        Me.But_Options_n_History.TabIndex = 67
        Me.But_Options_n_History.Text = "Options && History"
        Me.But_Options_n_History.UseVisualStyleBackColor = False
        '
        'Frm_Startup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.CancelButton = Me.But_Exit
        Me.ClientSize = New System.Drawing.Size(385, 392)
        Me.Controls.Add(Me.But_Options_n_History)
        Me.Controls.Add(Me.PicBut_UserGuide)
        Me.Controls.Add(Me.PicBut_Menu_About)
        Me.Controls.Add(Me.But_Exit)
        Me.Controls.Add(Me.But_UserNo)
        Me.Controls.Add(Me.Lab_UserName)
        Me.Controls.Add(Me.But_UserYes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Startup"
        Me.Text = "Sums"
        CType(Me.PicBut_UserGuide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBut_Menu_About, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicBut_UserGuide As System.Windows.Forms.PictureBox
    Friend WithEvents PicBut_Menu_About As System.Windows.Forms.PictureBox
    Friend WithEvents But_Exit As System.Windows.Forms.Button
    Friend WithEvents But_UserNo As System.Windows.Forms.Button
    Friend WithEvents Lab_UserName As System.Windows.Forms.Label
    Friend WithEvents But_UserYes As System.Windows.Forms.Button
    Friend WithEvents But_Options_n_History As System.Windows.Forms.Button
End Class

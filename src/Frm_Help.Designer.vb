<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Help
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Help))
        Me.Lab = New System.Windows.Forms.Label
        Me.But_Quit = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.But_Exit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Lab
        '
        Me.Lab.BackColor = System.Drawing.Color.Transparent
        Me.Lab.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab.ForeColor = System.Drawing.Color.Black
        Me.Lab.Location = New System.Drawing.Point(12, 22)
        Me.Lab.Name = "Lab"
        Me.Lab.Size = New System.Drawing.Size(699, 29)
        Me.Lab.TabIndex = 63
        Me.Lab.Text = "Game Rules"
        Me.Lab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'But_Quit
        '
        Me.But_Quit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Quit.Location = New System.Drawing.Point(144, 211)
        Me.But_Quit.Name = "But_Quit"
        Me.But_Quit.Size = New System.Drawing.Size(20, 20)
        Me.But_Quit.TabIndex = 68
        Me.But_Quit.Text = "Q"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.NavajoWhite
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 26
        Me.ListBox1.Location = New System.Drawing.Point(12, 62)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox1.Size = New System.Drawing.Size(699, 260)
        Me.ListBox1.TabIndex = 69
        '
        'But_Exit
        '
        Me.But_Exit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Exit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Exit.Location = New System.Drawing.Point(657, 347)
        Me.But_Exit.Name = "But_Exit"
        Me.But_Exit.Size = New System.Drawing.Size(54, 31)
        Me.But_Exit.TabIndex = 97
        Me.But_Exit.Text = "Exit"
        Me.But_Exit.UseVisualStyleBackColor = False
        '
        'Frm_Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.But_Quit
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(727, 390)
        Me.Controls.Add(Me.But_Exit)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Lab)
        Me.Controls.Add(Me.But_Quit)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Help"
        Me.Text = "Frm_Help"
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lab As System.Windows.Forms.Label
    Friend WithEvents But_Quit As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents But_Exit As System.Windows.Forms.Button
End Class

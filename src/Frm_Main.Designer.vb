<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Lab_Question = New System.Windows.Forms.Label
        Me.Txt_Answer = New System.Windows.Forms.TextBox
        Me.Lab_Score = New System.Windows.Forms.Label
        Me.Lab_Q = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Pan_Previous = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Pic_TickCross = New System.Windows.Forms.PictureBox
        Me.Lab_AnswerOld = New System.Windows.Forms.Label
        Me.Lab_QuestionOld = New System.Windows.Forms.Label
        Me.But_Die = New System.Windows.Forms.Button
        Me.Pan_Correct = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lab_CorrectAnswer = New System.Windows.Forms.Label
        Me.Pic_Star = New System.Windows.Forms.PictureBox
        Me.TimerStar = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_Previous.SuspendLayout()
        CType(Me.Pic_TickCross, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Correct.SuspendLayout()
        CType(Me.Pic_Star, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_Question
        '
        Me.Lab_Question.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Question.ForeColor = System.Drawing.Color.Red
        Me.Lab_Question.Location = New System.Drawing.Point(61, 191)
        Me.Lab_Question.Name = "Lab_Question"
        Me.Lab_Question.Size = New System.Drawing.Size(209, 22)
        Me.Lab_Question.TabIndex = 4
        Me.Lab_Question.Text = "Lab_Question"
        Me.Lab_Question.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Answer
        '
        Me.Txt_Answer.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Answer.ForeColor = System.Drawing.Color.Red
        Me.Txt_Answer.Location = New System.Drawing.Point(271, 188)
        Me.Txt_Answer.MaxLength = 10
        Me.Txt_Answer.Name = "Txt_Answer"
        Me.Txt_Answer.Size = New System.Drawing.Size(81, 29)
        Me.Txt_Answer.TabIndex = 5
        Me.Txt_Answer.Text = "99"
        '
        'Lab_Score
        '
        Me.Lab_Score.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Score.Location = New System.Drawing.Point(63, 277)
        Me.Lab_Score.Name = "Lab_Score"
        Me.Lab_Score.Size = New System.Drawing.Size(372, 57)
        Me.Lab_Score.TabIndex = 8
        Me.Lab_Score.Text = "Lab_Score"
        Me.Lab_Score.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_Q
        '
        Me.Lab_Q.AutoSize = True
        Me.Lab_Q.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Q.ForeColor = System.Drawing.Color.Red
        Me.Lab_Q.Location = New System.Drawing.Point(358, 191)
        Me.Lab_Q.Name = "Lab_Q"
        Me.Lab_Q.Size = New System.Drawing.Size(22, 22)
        Me.Lab_Q.TabIndex = 9
        Me.Lab_Q.Text = "?"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(354, 31)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Type the answer and press Enter"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Previous
        '
        Me.Pan_Previous.BackColor = System.Drawing.Color.LightSalmon
        Me.Pan_Previous.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Previous.Controls.Add(Me.Label2)
        Me.Pan_Previous.Controls.Add(Me.Pic_TickCross)
        Me.Pan_Previous.Controls.Add(Me.Lab_QuestionOld)
        Me.Pan_Previous.Controls.Add(Me.Lab_AnswerOld)
        Me.Pan_Previous.Location = New System.Drawing.Point(125, 12)
        Me.Pan_Previous.Name = "Pan_Previous"
        Me.Pan_Previous.Size = New System.Drawing.Size(357, 158)
        Me.Pan_Previous.TabIndex = 18
        Me.Pan_Previous.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(14, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(333, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Previous Question"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_TickCross
        '
        Me.Pic_TickCross.BackColor = System.Drawing.Color.Transparent
        Me.Pic_TickCross.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic_TickCross.Image = CType(resources.GetObject("Pic_TickCross.Image"), System.Drawing.Image)
        Me.Pic_TickCross.Location = New System.Drawing.Point(237, 37)
        Me.Pic_TickCross.Name = "Pic_TickCross"
        Me.Pic_TickCross.Size = New System.Drawing.Size(100, 96)
        Me.Pic_TickCross.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_TickCross.TabIndex = 16
        Me.Pic_TickCross.TabStop = False
        '
        'Lab_AnswerOld
        '
        Me.Lab_AnswerOld.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AnswerOld.Location = New System.Drawing.Point(169, 77)
        Me.Lab_AnswerOld.Name = "Lab_AnswerOld"
        Me.Lab_AnswerOld.Size = New System.Drawing.Size(36, 26)
        Me.Lab_AnswerOld.TabIndex = 15
        Me.Lab_AnswerOld.Text = "88"
        '
        'Lab_QuestionOld
        '
        Me.Lab_QuestionOld.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_QuestionOld.Location = New System.Drawing.Point(10, 77)
        Me.Lab_QuestionOld.Name = "Lab_QuestionOld"
        Me.Lab_QuestionOld.Size = New System.Drawing.Size(162, 28)
        Me.Lab_QuestionOld.TabIndex = 14
        Me.Lab_QuestionOld.Text = "Lab_Question"
        Me.Lab_QuestionOld.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'But_Die
        '
        Me.But_Die.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Die.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Die.Location = New System.Drawing.Point(404, 349)
        Me.But_Die.Name = "But_Die"
        Me.But_Die.Size = New System.Drawing.Size(59, 38)
        Me.But_Die.TabIndex = 99
        Me.But_Die.Text = "Exit"
        Me.But_Die.UseVisualStyleBackColor = False
        '
        'Pan_Correct
        '
        Me.Pan_Correct.BackColor = System.Drawing.Color.Khaki
        Me.Pan_Correct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Correct.Controls.Add(Me.Label3)
        Me.Pan_Correct.Controls.Add(Me.Lab_CorrectAnswer)
        Me.Pan_Correct.Location = New System.Drawing.Point(125, 19)
        Me.Pan_Correct.Name = "Pan_Correct"
        Me.Pan_Correct.Size = New System.Drawing.Size(357, 158)
        Me.Pan_Correct.TabIndex = 19
        Me.Pan_Correct.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(10, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(342, 22)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Correct Answer"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_CorrectAnswer
        '
        Me.Lab_CorrectAnswer.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CorrectAnswer.Location = New System.Drawing.Point(6, 79)
        Me.Lab_CorrectAnswer.Name = "Lab_CorrectAnswer"
        Me.Lab_CorrectAnswer.Size = New System.Drawing.Size(346, 28)
        Me.Lab_CorrectAnswer.TabIndex = 14
        Me.Lab_CorrectAnswer.Text = "Lab_correct"
        Me.Lab_CorrectAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_Star
        '
        Me.Pic_Star.Image = CType(resources.GetObject("Pic_Star.Image"), System.Drawing.Image)
        Me.Pic_Star.Location = New System.Drawing.Point(48, 70)
        Me.Pic_Star.Name = "Pic_Star"
        Me.Pic_Star.Size = New System.Drawing.Size(30, 30)
        Me.Pic_Star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Star.TabIndex = 100
        Me.Pic_Star.TabStop = False
        '
        'TimerStar
        '
        Me.TimerStar.Interval = 500
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(503, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pan_Correct)
        Me.Controls.Add(Me.Pic_Star)
        Me.Controls.Add(Me.But_Die)
        Me.Controls.Add(Me.Pan_Previous)
        Me.Controls.Add(Me.Lab_Q)
        Me.Controls.Add(Me.Lab_Score)
        Me.Controls.Add(Me.Txt_Answer)
        Me.Controls.Add(Me.Lab_Question)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Main"
        Me.Text = "Sums"
        Me.Pan_Previous.ResumeLayout(False)
        CType(Me.Pic_TickCross, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Correct.ResumeLayout(False)
        CType(Me.Pic_Star, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_Question As System.Windows.Forms.Label
    Friend WithEvents Txt_Answer As System.Windows.Forms.TextBox
    Friend WithEvents Lab_Score As System.Windows.Forms.Label
    Friend WithEvents Lab_Q As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pan_Previous As System.Windows.Forms.Panel
    Friend WithEvents Pic_TickCross As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_AnswerOld As System.Windows.Forms.Label
    Friend WithEvents Lab_QuestionOld As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents But_Die As System.Windows.Forms.Button
    Friend WithEvents Pan_Correct As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lab_CorrectAnswer As System.Windows.Forms.Label
    Friend WithEvents Pic_Star As System.Windows.Forms.PictureBox
    Friend WithEvents TimerStar As System.Windows.Forms.Timer

End Class

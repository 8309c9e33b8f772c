<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Admin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Admin))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lab_Num1Min = New System.Windows.Forms.Label
        Me.But_Exit = New System.Windows.Forms.Button
        Me.But_AdoptChanges = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Spin_Plus1 = New System.Windows.Forms.NumericUpDown
        Me.Spin_Plus2 = New System.Windows.Forms.NumericUpDown
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Chk_TableOne = New System.Windows.Forms.CheckBox
        Me.Chk_TableAll = New System.Windows.Forms.CheckBox
        Me.Chk_Minus = New System.Windows.Forms.CheckBox
        Me.Lab_Tab1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Chk_Divide = New System.Windows.Forms.CheckBox
        Me.Chk_Multiply = New System.Windows.Forms.CheckBox
        Me.Chk_Plus = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Spin_Mult2 = New System.Windows.Forms.NumericUpDown
        Me.Spin_Mult1 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Spin_Div2 = New System.Windows.Forms.NumericUpDown
        Me.Spin_Div1 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Spin_Tab2 = New System.Windows.Forms.NumericUpDown
        Me.Spin_Tab1 = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.But_TestGuide = New System.Windows.Forms.PictureBox
        Me.Lab_User = New System.Windows.Forms.Label
        Me.Lst_Hist = New System.Windows.Forms.ListBox
        Me.Lab_Select_User = New System.Windows.Forms.Label
        Me.Lst_Users = New System.Windows.Forms.ListBox
        Me.But_AdminOnOff = New System.Windows.Forms.Button
        Me.But_Sound = New System.Windows.Forms.Button
        Me.But_EditUsers = New System.Windows.Forms.Button
        Me.But_KillHist = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Spin_Minus2 = New System.Windows.Forms.NumericUpDown
        Me.Spin_Minus1 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Lab_AdminOnly = New System.Windows.Forms.Label
        CType(Me.Spin_Plus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spin_Plus2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Spin_Mult2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spin_Mult1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.Spin_Div2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spin_Div1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Spin_Tab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spin_Tab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.But_TestGuide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.Spin_Minus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spin_Minus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(135, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "+"
        '
        'Lab_Num1Min
        '
        Me.Lab_Num1Min.AutoSize = True
        Me.Lab_Num1Min.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Num1Min.ForeColor = System.Drawing.Color.Red
        Me.Lab_Num1Min.Location = New System.Drawing.Point(17, 40)
        Me.Lab_Num1Min.Name = "Lab_Num1Min"
        Me.Lab_Num1Min.Size = New System.Drawing.Size(18, 19)
        Me.Lab_Num1Min.TabIndex = 5
        Me.Lab_Num1Min.Text = "1"
        '
        'But_Exit
        '
        Me.But_Exit.AutoSize = True
        Me.But_Exit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Exit.Location = New System.Drawing.Point(691, 643)
        Me.But_Exit.Name = "But_Exit"
        Me.But_Exit.Size = New System.Drawing.Size(57, 32)
        Me.But_Exit.TabIndex = 15
        Me.But_Exit.Text = "E&xit"
        Me.But_Exit.UseVisualStyleBackColor = False
        '
        'But_AdoptChanges
        '
        Me.But_AdoptChanges.AutoSize = True
        Me.But_AdoptChanges.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_AdoptChanges.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_AdoptChanges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.But_AdoptChanges.Location = New System.Drawing.Point(605, 436)
        Me.But_AdoptChanges.Name = "But_AdoptChanges"
        Me.But_AdoptChanges.Size = New System.Drawing.Size(143, 32)
        Me.But_AdoptChanges.TabIndex = 17
        Me.But_AdoptChanges.Text = "&Apply Changes"
        Me.But_AdoptChanges.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 19)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "to"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(195, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 19)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "to"
        '
        'Spin_Plus1
        '
        Me.Spin_Plus1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Plus1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Plus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Plus1.ForeColor = System.Drawing.Color.Red
        Me.Spin_Plus1.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Plus1.Location = New System.Drawing.Point(65, 41)
        Me.Spin_Plus1.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Plus1.Name = "Spin_Plus1"
        Me.Spin_Plus1.Size = New System.Drawing.Size(51, 22)
        Me.Spin_Plus1.TabIndex = 20
        Me.Spin_Plus1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Spin_Plus2
        '
        Me.Spin_Plus2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Plus2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Plus2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Plus2.ForeColor = System.Drawing.Color.Red
        Me.Spin_Plus2.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Plus2.Location = New System.Drawing.Point(225, 40)
        Me.Spin_Plus2.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Plus2.Name = "Spin_Plus2"
        Me.Spin_Plus2.Size = New System.Drawing.Size(50, 22)
        Me.Spin_Plus2.TabIndex = 21
        Me.Spin_Plus2.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Spin_Plus2)
        Me.Panel1.Controls.Add(Me.Spin_Plus1)
        Me.Panel1.Controls.Add(Me.Lab_Num1Min)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(306, 75)
        Me.Panel1.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(177, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 19)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "1"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(25, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 22)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Add"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Chk_TableOne)
        Me.Panel2.Controls.Add(Me.Chk_TableAll)
        Me.Panel2.Controls.Add(Me.Chk_Minus)
        Me.Panel2.Controls.Add(Me.Lab_Tab1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Chk_Divide)
        Me.Panel2.Controls.Add(Me.Chk_Multiply)
        Me.Panel2.Controls.Add(Me.Chk_Plus)
        Me.Panel2.Location = New System.Drawing.Point(12, 464)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 238)
        Me.Panel2.TabIndex = 24
        '
        'Chk_TableOne
        '
        Me.Chk_TableOne.AutoSize = True
        Me.Chk_TableOne.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TableOne.Location = New System.Drawing.Point(17, 102)
        Me.Chk_TableOne.Name = "Chk_TableOne"
        Me.Chk_TableOne.Size = New System.Drawing.Size(165, 23)
        Me.Chk_TableOne.TabIndex = 16
        Me.Chk_TableOne.TabStop = False
        Me.Chk_TableOne.Text = "Times table single"
        Me.Chk_TableOne.UseVisualStyleBackColor = True
        '
        'Chk_TableAll
        '
        Me.Chk_TableAll.AutoSize = True
        Me.Chk_TableAll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TableAll.Location = New System.Drawing.Point(17, 130)
        Me.Chk_TableAll.Name = "Chk_TableAll"
        Me.Chk_TableAll.Size = New System.Drawing.Size(163, 23)
        Me.Chk_TableAll.TabIndex = 15
        Me.Chk_TableAll.TabStop = False
        Me.Chk_TableAll.Text = "Times table range"
        Me.Chk_TableAll.UseVisualStyleBackColor = True
        '
        'Chk_Minus
        '
        Me.Chk_Minus.AutoSize = True
        Me.Chk_Minus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Minus.Location = New System.Drawing.Point(17, 75)
        Me.Chk_Minus.Name = "Chk_Minus"
        Me.Chk_Minus.Size = New System.Drawing.Size(93, 23)
        Me.Chk_Minus.TabIndex = 14
        Me.Chk_Minus.TabStop = False
        Me.Chk_Minus.Text = "Subtract"
        Me.Chk_Minus.UseVisualStyleBackColor = True
        '
        'Lab_Tab1
        '
        Me.Lab_Tab1.AutoSize = True
        Me.Lab_Tab1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Tab1.ForeColor = System.Drawing.Color.Red
        Me.Lab_Tab1.Location = New System.Drawing.Point(187, 103)
        Me.Lab_Tab1.Name = "Lab_Tab1"
        Me.Lab_Tab1.Size = New System.Drawing.Size(27, 19)
        Me.Lab_Tab1.TabIndex = 11
        Me.Lab_Tab1.Text = "12"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(14, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(209, 22)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Tests To Be Applied"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_Divide
        '
        Me.Chk_Divide.AutoSize = True
        Me.Chk_Divide.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Divide.Location = New System.Drawing.Point(17, 188)
        Me.Chk_Divide.Name = "Chk_Divide"
        Me.Chk_Divide.Size = New System.Drawing.Size(90, 23)
        Me.Chk_Divide.TabIndex = 8
        Me.Chk_Divide.TabStop = False
        Me.Chk_Divide.Text = "Division"
        Me.Chk_Divide.UseVisualStyleBackColor = True
        '
        'Chk_Multiply
        '
        Me.Chk_Multiply.AutoSize = True
        Me.Chk_Multiply.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Multiply.Location = New System.Drawing.Point(18, 159)
        Me.Chk_Multiply.Name = "Chk_Multiply"
        Me.Chk_Multiply.Size = New System.Drawing.Size(129, 23)
        Me.Chk_Multiply.TabIndex = 7
        Me.Chk_Multiply.TabStop = False
        Me.Chk_Multiply.Text = "Multiplication"
        Me.Chk_Multiply.UseVisualStyleBackColor = True
        '
        'Chk_Plus
        '
        Me.Chk_Plus.AutoSize = True
        Me.Chk_Plus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Plus.Location = New System.Drawing.Point(18, 48)
        Me.Chk_Plus.Name = "Chk_Plus"
        Me.Chk_Plus.Size = New System.Drawing.Size(59, 23)
        Me.Chk_Plus.TabIndex = 0
        Me.Chk_Plus.TabStop = False
        Me.Chk_Plus.Text = "Add"
        Me.Chk_Plus.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Spin_Mult2)
        Me.Panel3.Controls.Add(Me.Spin_Mult1)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Location = New System.Drawing.Point(12, 192)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(306, 75)
        Me.Panel3.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(17, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 19)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 22)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Multiplication"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(139, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 19)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "X"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Spin_Mult2
        '
        Me.Spin_Mult2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Mult2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Mult2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Mult2.ForeColor = System.Drawing.Color.Red
        Me.Spin_Mult2.Location = New System.Drawing.Point(225, 41)
        Me.Spin_Mult2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Mult2.Name = "Spin_Mult2"
        Me.Spin_Mult2.Size = New System.Drawing.Size(50, 22)
        Me.Spin_Mult2.TabIndex = 21
        Me.Spin_Mult2.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Spin_Mult1
        '
        Me.Spin_Mult1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Mult1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Mult1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Mult1.ForeColor = System.Drawing.Color.Red
        Me.Spin_Mult1.Location = New System.Drawing.Point(65, 41)
        Me.Spin_Mult1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Mult1.Name = "Spin_Mult1"
        Me.Spin_Mult1.Size = New System.Drawing.Size(51, 22)
        Me.Spin_Mult1.TabIndex = 20
        Me.Spin_Mult1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(195, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 19)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "to"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(177, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 19)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(35, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 19)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "to"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Spin_Div2)
        Me.Panel4.Controls.Add(Me.Spin_Div1)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(12, 282)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(306, 75)
        Me.Panel4.TabIndex = 24
        '
        'Spin_Div2
        '
        Me.Spin_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Div2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Div2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Div2.ForeColor = System.Drawing.Color.Red
        Me.Spin_Div2.Location = New System.Drawing.Point(209, 37)
        Me.Spin_Div2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Spin_Div2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Div2.Name = "Spin_Div2"
        Me.Spin_Div2.Size = New System.Drawing.Size(43, 22)
        Me.Spin_Div2.TabIndex = 30
        Me.Spin_Div2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Spin_Div1
        '
        Me.Spin_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Div1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Div1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Div1.ForeColor = System.Drawing.Color.Red
        Me.Spin_Div1.Location = New System.Drawing.Point(127, 37)
        Me.Spin_Div1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Spin_Div1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Div1.Name = "Spin_Div1"
        Me.Spin_Div1.Size = New System.Drawing.Size(43, 22)
        Me.Spin_Div1.TabIndex = 29
        Me.Spin_Div1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(25, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 19)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Times table"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(179, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 19)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "to"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(262, 22)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Division"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Spin_Tab2)
        Me.Panel5.Controls.Add(Me.Spin_Tab1)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Location = New System.Drawing.Point(12, 373)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(306, 75)
        Me.Panel5.TabIndex = 31
        '
        'Spin_Tab2
        '
        Me.Spin_Tab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Tab2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Tab2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Tab2.ForeColor = System.Drawing.Color.Red
        Me.Spin_Tab2.Location = New System.Drawing.Point(203, 37)
        Me.Spin_Tab2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Spin_Tab2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Tab2.Name = "Spin_Tab2"
        Me.Spin_Tab2.Size = New System.Drawing.Size(43, 22)
        Me.Spin_Tab2.TabIndex = 30
        Me.Spin_Tab2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Spin_Tab1
        '
        Me.Spin_Tab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Tab1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Tab1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Tab1.ForeColor = System.Drawing.Color.Red
        Me.Spin_Tab1.Location = New System.Drawing.Point(126, 37)
        Me.Spin_Tab1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Spin_Tab1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Spin_Tab1.Name = "Spin_Tab1"
        Me.Spin_Tab1.Size = New System.Drawing.Size(43, 22)
        Me.Spin_Tab1.TabIndex = 29
        Me.Spin_Tab1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 19)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Times table"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(175, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 19)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "to"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(29, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(223, 22)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Times Tables"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'But_TestGuide
        '
        Me.But_TestGuide.Image = CType(resources.GetObject("But_TestGuide.Image"), System.Drawing.Image)
        Me.But_TestGuide.Location = New System.Drawing.Point(311, 570)
        Me.But_TestGuide.Name = "But_TestGuide"
        Me.But_TestGuide.Size = New System.Drawing.Size(54, 49)
        Me.But_TestGuide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.But_TestGuide.TabIndex = 50
        Me.But_TestGuide.TabStop = False
        '
        'Lab_User
        '
        Me.Lab_User.BackColor = System.Drawing.Color.Transparent
        Me.Lab_User.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_User.ForeColor = System.Drawing.Color.Black
        Me.Lab_User.Location = New System.Drawing.Point(349, 9)
        Me.Lab_User.Name = "Lab_User"
        Me.Lab_User.Size = New System.Drawing.Size(430, 27)
        Me.Lab_User.TabIndex = 70
        Me.Lab_User.Text = "User History"
        Me.Lab_User.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lst_Hist
        '
        Me.Lst_Hist.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lst_Hist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lst_Hist.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Hist.FormattingEnabled = True
        Me.Lst_Hist.ItemHeight = 18
        Me.Lst_Hist.Items.AddRange(New Object() {"99: multiply  nnn + nnn = nnn  incorrect"})
        Me.Lst_Hist.Location = New System.Drawing.Point(349, 39)
        Me.Lst_Hist.Name = "Lst_Hist"
        Me.Lst_Hist.Size = New System.Drawing.Size(430, 344)
        Me.Lst_Hist.TabIndex = 69
        '
        'Lab_Select_User
        '
        Me.Lab_Select_User.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Select_User.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Select_User.ForeColor = System.Drawing.Color.Black
        Me.Lab_Select_User.Location = New System.Drawing.Point(420, 403)
        Me.Lab_Select_User.Name = "Lab_Select_User"
        Me.Lab_Select_User.Size = New System.Drawing.Size(142, 30)
        Me.Lab_Select_User.TabIndex = 72
        Me.Lab_Select_User.Text = "Select User"
        Me.Lab_Select_User.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lst_Users
        '
        Me.Lst_Users.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lst_Users.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lst_Users.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_Users.FormattingEnabled = True
        Me.Lst_Users.ItemHeight = 18
        Me.Lst_Users.Location = New System.Drawing.Point(420, 436)
        Me.Lst_Users.Name = "Lst_Users"
        Me.Lst_Users.Size = New System.Drawing.Size(142, 164)
        Me.Lst_Users.TabIndex = 71
        '
        'But_AdminOnOff
        '
        Me.But_AdminOnOff.AutoSize = True
        Me.But_AdminOnOff.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_AdminOnOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.But_AdminOnOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.But_AdminOnOff.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_AdminOnOff.Location = New System.Drawing.Point(605, 565)
        Me.But_AdminOnOff.Name = "But_AdminOnOff"
        Me.But_AdminOnOff.Size = New System.Drawing.Size(143, 32)
        Me.But_AdminOnOff.TabIndex = 73
        Me.But_AdminOnOff.TabStop = False
        Me.But_AdminOnOff.Text = "&Admin Logon"
        Me.But_AdminOnOff.UseVisualStyleBackColor = False
        '
        'But_Sound
        '
        Me.But_Sound.AutoSize = True
        Me.But_Sound.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_Sound.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Sound.Location = New System.Drawing.Point(294, 506)
        Me.But_Sound.Name = "But_Sound"
        Me.But_Sound.Size = New System.Drawing.Size(96, 32)
        Me.But_Sound.TabIndex = 74
        Me.But_Sound.Text = "Sound On"
        Me.But_Sound.UseVisualStyleBackColor = False
        '
        'But_EditUsers
        '
        Me.But_EditUsers.AutoSize = True
        Me.But_EditUsers.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_EditUsers.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_EditUsers.Location = New System.Drawing.Point(294, 643)
        Me.But_EditUsers.Name = "But_EditUsers"
        Me.But_EditUsers.Size = New System.Drawing.Size(204, 32)
        Me.But_EditUsers.TabIndex = 98
        Me.But_EditUsers.Text = "Edit Users && Passwords"
        Me.But_EditUsers.UseVisualStyleBackColor = False
        '
        'But_KillHist
        '
        Me.But_KillHist.AutoSize = True
        Me.But_KillHist.BackColor = System.Drawing.SystemColors.ControlDark
        Me.But_KillHist.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_KillHist.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_KillHist.Location = New System.Drawing.Point(605, 506)
        Me.But_KillHist.Name = "But_KillHist"
        Me.But_KillHist.Size = New System.Drawing.Size(143, 32)
        Me.But_KillHist.TabIndex = 99
        Me.But_KillHist.Text = "Remove History"
        Me.But_KillHist.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.Spin_Minus2)
        Me.Panel6.Controls.Add(Me.Spin_Minus1)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Location = New System.Drawing.Point(12, 102)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(306, 75)
        Me.Panel6.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(177, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 19)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "1"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(25, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(250, 22)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Subtract"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(139, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 19)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "-"
        '
        'Spin_Minus2
        '
        Me.Spin_Minus2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Minus2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Minus2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Minus2.ForeColor = System.Drawing.Color.Red
        Me.Spin_Minus2.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Minus2.Location = New System.Drawing.Point(225, 40)
        Me.Spin_Minus2.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Minus2.Name = "Spin_Minus2"
        Me.Spin_Minus2.Size = New System.Drawing.Size(50, 22)
        Me.Spin_Minus2.TabIndex = 21
        Me.Spin_Minus2.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Spin_Minus1
        '
        Me.Spin_Minus1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Spin_Minus1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Spin_Minus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spin_Minus1.ForeColor = System.Drawing.Color.Red
        Me.Spin_Minus1.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Minus1.Location = New System.Drawing.Point(65, 41)
        Me.Spin_Minus1.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Spin_Minus1.Name = "Spin_Minus1"
        Me.Spin_Minus1.Size = New System.Drawing.Size(51, 22)
        Me.Spin_Minus1.TabIndex = 20
        Me.Spin_Minus1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(17, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 19)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(195, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 19)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "to"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(35, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 19)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "to"
        '
        'Lab_AdminOnly
        '
        Me.Lab_AdminOnly.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AdminOnly.ForeColor = System.Drawing.Color.Red
        Me.Lab_AdminOnly.Location = New System.Drawing.Point(346, 410)
        Me.Lab_AdminOnly.Name = "Lab_AdminOnly"
        Me.Lab_AdminOnly.Size = New System.Drawing.Size(430, 82)
        Me.Lab_AdminOnly.TabIndex = 100
        Me.Lab_AdminOnly.Text = "Options may only be changed by an administrator"
        Me.Lab_AdminOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Admin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(796, 719)
        Me.Controls.Add(Me.Lab_AdminOnly)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.But_KillHist)
        Me.Controls.Add(Me.But_EditUsers)
        Me.Controls.Add(Me.But_Sound)
        Me.Controls.Add(Me.But_AdminOnOff)
        Me.Controls.Add(Me.Lab_Select_User)
        Me.Controls.Add(Me.Lst_Users)
        Me.Controls.Add(Me.Lab_User)
        Me.Controls.Add(Me.Lst_Hist)
        Me.Controls.Add(Me.But_TestGuide)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.But_Exit)
        Me.Controls.Add(Me.But_AdoptChanges)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Admin"
        Me.Text = "Sums: Admin"
        CType(Me.Spin_Plus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spin_Plus2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Spin_Mult2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spin_Mult1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Spin_Div2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spin_Div1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.Spin_Tab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spin_Tab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.But_TestGuide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.Spin_Minus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spin_Minus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Num1Min As System.Windows.Forms.Label
    Friend WithEvents But_Exit As System.Windows.Forms.Button
    Friend WithEvents But_AdoptChanges As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Spin_Plus1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Spin_Plus2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Chk_Plus As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Chk_Divide As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Multiply As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Spin_Mult2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Spin_Mult1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Spin_Div1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Spin_Div2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Spin_Tab2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Spin_Tab1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Lab_Tab1 As System.Windows.Forms.Label
    Friend WithEvents But_TestGuide As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_User As System.Windows.Forms.Label
    Friend WithEvents Lst_Hist As System.Windows.Forms.ListBox
    Friend WithEvents Lab_Select_User As System.Windows.Forms.Label
    Friend WithEvents Lst_Users As System.Windows.Forms.ListBox
    Friend WithEvents But_AdminOnOff As System.Windows.Forms.Button
    Friend WithEvents But_Sound As System.Windows.Forms.Button
    Friend WithEvents But_EditUsers As System.Windows.Forms.Button
    Friend WithEvents But_KillHist As System.Windows.Forms.Button
    Friend WithEvents Chk_Minus As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Spin_Minus2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Spin_Minus1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Chk_TableOne As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_TableAll As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_AdminOnly As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label_DI = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label_SDI = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.da0box = New System.Windows.Forms.TextBox
        Me.cbDA0Range = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbCrc = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbOsr = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbADRange = New System.Windows.Forms.ComboBox
        Me.Label_AD = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label_Freq = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rbx1 = New System.Windows.Forms.RadioButton
        Me.rbx4 = New System.Windows.Forms.RadioButton
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label_Ecnt = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label_TS = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label_DO = New System.Windows.Forms.Label
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox0 = New System.Windows.Forms.CheckBox
        Me.msg = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.da1box = New System.Windows.Forms.TextBox
        Me.cbDA1Range = New System.Windows.Forms.ComboBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.da2box = New System.Windows.Forms.TextBox
        Me.cbDA2Range = New System.Windows.Forms.ComboBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.da3box = New System.Windows.Forms.TextBox
        Me.cbDA3Range = New System.Windows.Forms.ComboBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(87, 171)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 27)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "全置 1"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(87, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 27)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "清零"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(87, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "DO输出"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label_DI)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 50)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DI"
        '
        'Label_DI
        '
        Me.Label_DI.AutoSize = True
        Me.Label_DI.Location = New System.Drawing.Point(14, 25)
        Me.Label_DI.Name = "Label_DI"
        Me.Label_DI.Size = New System.Drawing.Size(53, 12)
        Me.Label_DI.TabIndex = 0
        Me.Label_DI.Text = "Label_DI"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label_SDI)
        Me.GroupBox3.Location = New System.Drawing.Point(199, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 50)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SDI"
        '
        'Label_SDI
        '
        Me.Label_SDI.AutoSize = True
        Me.Label_SDI.Location = New System.Drawing.Point(11, 25)
        Me.Label_SDI.Name = "Label_SDI"
        Me.Label_SDI.Size = New System.Drawing.Size(59, 12)
        Me.Label_SDI.TabIndex = 0
        Me.Label_SDI.Text = "Label_SDI"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.da0box)
        Me.GroupBox4.Controls.Add(Me.cbDA0Range)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Location = New System.Drawing.Point(199, 204)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(351, 58)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DA0"
        '
        'da0box
        '
        Me.da0box.Location = New System.Drawing.Point(198, 22)
        Me.da0box.Name = "da0box"
        Me.da0box.Size = New System.Drawing.Size(67, 21)
        Me.da0box.TabIndex = 8
        Me.da0box.Text = "0"
        '
        'cbDA0Range
        '
        Me.cbDA0Range.FormattingEnabled = True
        Me.cbDA0Range.Location = New System.Drawing.Point(15, 22)
        Me.cbDA0Range.Name = "cbDA0Range"
        Me.cbDA0Range.Size = New System.Drawing.Size(78, 20)
        Me.cbDA0Range.TabIndex = 7
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(271, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(65, 27)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "更新输出"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(103, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(65, 27)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "更新量程"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(16, 344)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(98, 27)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "配置更新"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.cbCrc)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.cbOsr)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.cbADRange)
        Me.GroupBox5.Controls.Add(Me.Label_AD)
        Me.GroupBox5.Location = New System.Drawing.Point(565, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(131, 386)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "AD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(89, 316)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Crc"
        '
        'cbCrc
        '
        Me.cbCrc.FormattingEnabled = True
        Me.cbCrc.Location = New System.Drawing.Point(16, 313)
        Me.cbCrc.Name = "cbCrc"
        Me.cbCrc.Size = New System.Drawing.Size(67, 20)
        Me.cbCrc.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(89, 290)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Osr"
        '
        'cbOsr
        '
        Me.cbOsr.FormattingEnabled = True
        Me.cbOsr.Location = New System.Drawing.Point(16, 287)
        Me.cbOsr.Name = "cbOsr"
        Me.cbOsr.Size = New System.Drawing.Size(67, 20)
        Me.cbOsr.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(85, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Span"
        '
        'cbADRange
        '
        Me.cbADRange.FormattingEnabled = True
        Me.cbADRange.Location = New System.Drawing.Point(16, 261)
        Me.cbADRange.Name = "cbADRange"
        Me.cbADRange.Size = New System.Drawing.Size(67, 20)
        Me.cbADRange.TabIndex = 12
        '
        'Label_AD
        '
        Me.Label_AD.BackColor = System.Drawing.SystemColors.Window
        Me.Label_AD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_AD.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_AD.Location = New System.Drawing.Point(16, 25)
        Me.Label_AD.Name = "Label_AD"
        Me.Label_AD.Size = New System.Drawing.Size(98, 216)
        Me.Label_AD.TabIndex = 11
        Me.Label_AD.Text = "Label_AD"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label_Freq)
        Me.GroupBox7.Location = New System.Drawing.Point(199, 71)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(112, 124)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Freq"
        '
        'Label_Freq
        '
        Me.Label_Freq.BackColor = System.Drawing.SystemColors.Window
        Me.Label_Freq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Freq.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Freq.Location = New System.Drawing.Point(15, 27)
        Me.Label_Freq.Name = "Label_Freq"
        Me.Label_Freq.Size = New System.Drawing.Size(80, 80)
        Me.Label_Freq.TabIndex = 11
        Me.Label_Freq.Text = "Label_Freq"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rbx1)
        Me.GroupBox9.Controls.Add(Me.rbx4)
        Me.GroupBox9.Controls.Add(Me.Button16)
        Me.GroupBox9.Controls.Add(Me.Label_Ecnt)
        Me.GroupBox9.Location = New System.Drawing.Point(328, 71)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(222, 124)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ecnt"
        '
        'rbx1
        '
        Me.rbx1.AutoSize = True
        Me.rbx1.Location = New System.Drawing.Point(142, 48)
        Me.rbx1.Name = "rbx1"
        Me.rbx1.Size = New System.Drawing.Size(53, 16)
        Me.rbx1.TabIndex = 16
        Me.rbx1.TabStop = True
        Me.rbx1.Text = "1倍频"
        Me.rbx1.UseVisualStyleBackColor = True
        '
        'rbx4
        '
        Me.rbx4.AutoSize = True
        Me.rbx4.Location = New System.Drawing.Point(142, 26)
        Me.rbx4.Name = "rbx4"
        Me.rbx4.Size = New System.Drawing.Size(53, 16)
        Me.rbx4.TabIndex = 15
        Me.rbx4.TabStop = True
        Me.rbx4.Text = "4倍频"
        Me.rbx4.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(142, 80)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(65, 27)
        Me.Button16.TabIndex = 14
        Me.Button16.Text = "清零"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label_Ecnt
        '
        Me.Label_Ecnt.BackColor = System.Drawing.SystemColors.Window
        Me.Label_Ecnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Ecnt.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Ecnt.Location = New System.Drawing.Point(15, 27)
        Me.Label_Ecnt.Name = "Label_Ecnt"
        Me.Label_Ecnt.Size = New System.Drawing.Size(105, 80)
        Me.Label_Ecnt.TabIndex = 11
        Me.Label_Ecnt.Text = "Label_Ecnt"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label_TS)
        Me.GroupBox8.Location = New System.Drawing.Point(382, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(168, 50)
        Me.GroupBox8.TabIndex = 11
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "TS"
        '
        'Label_TS
        '
        Me.Label_TS.AutoSize = True
        Me.Label_TS.Location = New System.Drawing.Point(13, 25)
        Me.Label_TS.Name = "Label_TS"
        Me.Label_TS.Size = New System.Drawing.Size(53, 12)
        Me.Label_TS.TabIndex = 0
        Me.Label_TS.Text = "Label_TS"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.Button3)
        Me.GroupBox10.Controls.Add(Me.Label_DO)
        Me.GroupBox10.Controls.Add(Me.CheckBox12)
        Me.GroupBox10.Controls.Add(Me.Button2)
        Me.GroupBox10.Controls.Add(Me.Button1)
        Me.GroupBox10.Controls.Add(Me.CheckBox13)
        Me.GroupBox10.Controls.Add(Me.CheckBox14)
        Me.GroupBox10.Controls.Add(Me.CheckBox15)
        Me.GroupBox10.Controls.Add(Me.CheckBox8)
        Me.GroupBox10.Controls.Add(Me.CheckBox9)
        Me.GroupBox10.Controls.Add(Me.CheckBox10)
        Me.GroupBox10.Controls.Add(Me.CheckBox11)
        Me.GroupBox10.Controls.Add(Me.CheckBox4)
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.GroupBox10.Controls.Add(Me.CheckBox6)
        Me.GroupBox10.Controls.Add(Me.CheckBox7)
        Me.GroupBox10.Controls.Add(Me.CheckBox3)
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.GroupBox10.Controls.Add(Me.CheckBox1)
        Me.GroupBox10.Controls.Add(Me.CheckBox0)
        Me.GroupBox10.Location = New System.Drawing.Point(17, 68)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(168, 385)
        Me.GroupBox10.TabIndex = 12
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "DO"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "数值[16进制]"
        '
        'Label_DO
        '
        Me.Label_DO.AutoSize = True
        Me.Label_DO.Location = New System.Drawing.Point(99, 46)
        Me.Label_DO.Name = "Label_DO"
        Me.Label_DO.Size = New System.Drawing.Size(11, 12)
        Me.Label_DO.TabIndex = 13
        Me.Label_DO.Text = "0"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(9, 288)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox12.TabIndex = 15
        Me.CheckBox12.Text = "DO12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(9, 310)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox13.TabIndex = 14
        Me.CheckBox13.Text = "DO13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(9, 332)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox14.TabIndex = 13
        Me.CheckBox14.Text = "DO14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(9, 354)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox15.TabIndex = 12
        Me.CheckBox15.Text = "DO15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(9, 200)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox8.TabIndex = 11
        Me.CheckBox8.Text = "DO8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(9, 222)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox9.TabIndex = 10
        Me.CheckBox9.Text = "DO9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(9, 244)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox10.TabIndex = 9
        Me.CheckBox10.Text = "DO10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(9, 266)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox11.TabIndex = 8
        Me.CheckBox11.Text = "DO11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(9, 111)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "DO4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(9, 133)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox5.TabIndex = 6
        Me.CheckBox5.Text = "DO5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(9, 155)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "DO6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(9, 178)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox7.TabIndex = 4
        Me.CheckBox7.Text = "DO7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(9, 89)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "DO3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(9, 67)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "DO2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 45)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "DO1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Location = New System.Drawing.Point(9, 23)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(42, 16)
        Me.CheckBox0.TabIndex = 0
        Me.CheckBox0.Text = "DO0"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'msg
        '
        Me.msg.BackColor = System.Drawing.SystemColors.Window
        Me.msg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.msg.Location = New System.Drawing.Point(581, 417)
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(98, 14)
        Me.msg.TabIndex = 13
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.da1box)
        Me.GroupBox1.Controls.Add(Me.cbDA1Range)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Location = New System.Drawing.Point(199, 268)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(351, 58)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DA1"
        '
        'da1box
        '
        Me.da1box.Location = New System.Drawing.Point(198, 22)
        Me.da1box.Name = "da1box"
        Me.da1box.Size = New System.Drawing.Size(67, 21)
        Me.da1box.TabIndex = 8
        Me.da1box.Text = "0"
        '
        'cbDA1Range
        '
        Me.cbDA1Range.FormattingEnabled = True
        Me.cbDA1Range.Location = New System.Drawing.Point(15, 22)
        Me.cbDA1Range.Name = "cbDA1Range"
        Me.cbDA1Range.Size = New System.Drawing.Size(78, 20)
        Me.cbDA1Range.TabIndex = 7
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(271, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(65, 27)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "更新输出"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(103, 18)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(65, 27)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "更新量程"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.da2box)
        Me.GroupBox6.Controls.Add(Me.cbDA2Range)
        Me.GroupBox6.Controls.Add(Me.Button9)
        Me.GroupBox6.Controls.Add(Me.Button10)
        Me.GroupBox6.Location = New System.Drawing.Point(199, 332)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(351, 58)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "DA2"
        '
        'da2box
        '
        Me.da2box.Location = New System.Drawing.Point(198, 22)
        Me.da2box.Name = "da2box"
        Me.da2box.Size = New System.Drawing.Size(67, 21)
        Me.da2box.TabIndex = 8
        Me.da2box.Text = "0"
        '
        'cbDA2Range
        '
        Me.cbDA2Range.FormattingEnabled = True
        Me.cbDA2Range.Location = New System.Drawing.Point(15, 22)
        Me.cbDA2Range.Name = "cbDA2Range"
        Me.cbDA2Range.Size = New System.Drawing.Size(78, 20)
        Me.cbDA2Range.TabIndex = 7
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(271, 18)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(65, 27)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "更新输出"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(103, 18)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(65, 27)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "更新量程"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.da3box)
        Me.GroupBox11.Controls.Add(Me.cbDA3Range)
        Me.GroupBox11.Controls.Add(Me.Button11)
        Me.GroupBox11.Controls.Add(Me.Button12)
        Me.GroupBox11.Location = New System.Drawing.Point(199, 396)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(351, 58)
        Me.GroupBox11.TabIndex = 16
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "DA3"
        '
        'da3box
        '
        Me.da3box.Location = New System.Drawing.Point(198, 22)
        Me.da3box.Name = "da3box"
        Me.da3box.Size = New System.Drawing.Size(67, 21)
        Me.da3box.TabIndex = 8
        Me.da3box.Text = "0"
        '
        'cbDA3Range
        '
        Me.cbDA3Range.FormattingEnabled = True
        Me.cbDA3Range.Location = New System.Drawing.Point(15, 22)
        Me.cbDA3Range.Name = "cbDA3Range"
        Me.cbDA3Range.Size = New System.Drawing.Size(78, 20)
        Me.cbDA3Range.TabIndex = 7
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(271, 18)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(65, 27)
        Me.Button11.TabIndex = 1
        Me.Button11.Text = "更新输出"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(103, 18)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(65, 27)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "更新量程"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 466)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.msg)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DI As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SDI As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_AD As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Freq As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label_Ecnt As System.Windows.Forms.Label
    Friend WithEvents rbx1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbx4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_TS As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbADRange As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbCrc As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbOsr As System.Windows.Forms.ComboBox
    Friend WithEvents msg As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbDA0Range As System.Windows.Forms.ComboBox
    Friend WithEvents Label_DO As System.Windows.Forms.Label
    Friend WithEvents da0box As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents da1box As System.Windows.Forms.TextBox
    Friend WithEvents cbDA1Range As System.Windows.Forms.ComboBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents da2box As System.Windows.Forms.TextBox
    Friend WithEvents cbDA2Range As System.Windows.Forms.ComboBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents da3box As System.Windows.Forms.TextBox
    Friend WithEvents cbDA3Range As System.Windows.Forms.ComboBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button

End Class

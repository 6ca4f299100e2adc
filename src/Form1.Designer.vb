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
    Me.components = New System.ComponentModel.Container()
    Me.ListBox1 = New System.Windows.Forms.ListBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.TextBox8 = New System.Windows.Forms.TextBox()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.txtStntNum = New System.Windows.Forms.TextBox()
    Me.lblStntNum = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtInstr = New System.Windows.Forms.TextBox()
    Me.TextBox2 = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.TextBox3 = New System.Windows.Forms.TextBox()
    Me.TextBox4 = New System.Windows.Forms.TextBox()
    Me.TextBox6 = New System.Windows.Forms.TextBox()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.TextBox5 = New System.Windows.Forms.TextBox()
    Me.TextBox7 = New System.Windows.Forms.TextBox()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'ListBox1
    '
    Me.ListBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ListBox1.ForeColor = System.Drawing.Color.Red
    Me.ListBox1.FormattingEnabled = True
    Me.ListBox1.ItemHeight = 16
    Me.ListBox1.Location = New System.Drawing.Point(26, 179)
    Me.ListBox1.Name = "ListBox1"
    Me.ListBox1.Size = New System.Drawing.Size(207, 100)
    Me.ListBox1.TabIndex = 93
    Me.ListBox1.Visible = False
    '
    'Label16
    '
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.Location = New System.Drawing.Point(23, 155)
    Me.Label16.MaximumSize = New System.Drawing.Size(200, 65)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(100, 19)
    Me.Label16.TabIndex = 92
    Me.Label16.Text = "Your Results:"
    Me.Label16.Visible = False
    '
    'TextBox8
    '
    Me.TextBox8.Location = New System.Drawing.Point(25, 345)
    Me.TextBox8.Name = "TextBox8"
    Me.TextBox8.ReadOnly = True
    Me.TextBox8.Size = New System.Drawing.Size(212, 20)
    Me.TextBox8.TabIndex = 89
    Me.TextBox8.Visible = False
    '
    'Button2
    '
    Me.Button2.Location = New System.Drawing.Point(134, 381)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(100, 46)
    Me.Button2.TabIndex = 74
    Me.Button2.Text = "Quit Now"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(22, 381)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(100, 46)
    Me.Button1.TabIndex = 73
    Me.Button1.Text = "Enter HW System"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'txtStntNum
    '
    Me.txtStntNum.Location = New System.Drawing.Point(26, 345)
    Me.txtStntNum.Name = "txtStntNum"
    Me.txtStntNum.Size = New System.Drawing.Size(126, 20)
    Me.txtStntNum.TabIndex = 72
    '
    'lblStntNum
    '
    Me.lblStntNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblStntNum.Location = New System.Drawing.Point(23, 301)
    Me.lblStntNum.Name = "lblStntNum"
    Me.lblStntNum.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblStntNum.Size = New System.Drawing.Size(288, 67)
    Me.lblStntNum.TabIndex = 71
    Me.lblStntNum.Text = "Input your student number (6 digits). Incorrect input will be treated as homework " &
    "cheating!!!"
    '
    'Label14
    '
    Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.Location = New System.Drawing.Point(21, 27)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(307, 103)
    Me.Label14.TabIndex = 68
    Me.Label14.Text = "Please read the following instruction first."
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(21, 27)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(276, 18)
    Me.Label1.TabIndex = 69
    Me.Label1.Text = "Please read the following instruction first."
    '
    'txtInstr
    '
    Me.txtInstr.Location = New System.Drawing.Point(24, 59)
    Me.txtInstr.Multiline = True
    Me.txtInstr.Name = "txtInstr"
    Me.txtInstr.ReadOnly = True
    Me.txtInstr.Size = New System.Drawing.Size(243, 226)
    Me.txtInstr.TabIndex = 70
    '
    'TextBox2
    '
    Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox2.Location = New System.Drawing.Point(158, 146)
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.ReadOnly = True
    Me.TextBox2.Size = New System.Drawing.Size(142, 31)
    Me.TextBox2.TabIndex = 95
    Me.TextBox2.Visible = False
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.Location = New System.Drawing.Point(3, 149)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(43, 25)
    Me.Label11.TabIndex = 96
    Me.Label11.Text = "for "
    Me.Label11.Visible = False
    '
    'TextBox1
    '
    Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox1.Location = New System.Drawing.Point(68, 146)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.ReadOnly = True
    Me.TextBox1.Size = New System.Drawing.Size(84, 31)
    Me.TextBox1.TabIndex = 98
    Me.TextBox1.Visible = False
    '
    'TextBox3
    '
    Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox3.Location = New System.Drawing.Point(306, 146)
    Me.TextBox3.Name = "TextBox3"
    Me.TextBox3.ReadOnly = True
    Me.TextBox3.Size = New System.Drawing.Size(98, 31)
    Me.TextBox3.TabIndex = 100
    Me.TextBox3.Visible = False
    '
    'TextBox4
    '
    Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox4.Location = New System.Drawing.Point(410, 146)
    Me.TextBox4.Name = "TextBox4"
    Me.TextBox4.ReadOnly = True
    Me.TextBox4.Size = New System.Drawing.Size(101, 31)
    Me.TextBox4.TabIndex = 102
    Me.TextBox4.Visible = False
    '
    'TextBox6
    '
    Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox6.Location = New System.Drawing.Point(24, 179)
    Me.TextBox6.Name = "TextBox6"
    Me.TextBox6.ReadOnly = True
    Me.TextBox6.Size = New System.Drawing.Size(161, 31)
    Me.TextBox6.TabIndex = 104
    Me.TextBox6.Visible = False
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(27, 213)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(19, 25)
    Me.Label12.TabIndex = 105
    Me.Label12.Text = "}"
    Me.Label12.Visible = False
    '
    'TextBox5
    '
    Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox5.Location = New System.Drawing.Point(517, 145)
    Me.TextBox5.Name = "TextBox5"
    Me.TextBox5.ReadOnly = True
    Me.TextBox5.Size = New System.Drawing.Size(42, 31)
    Me.TextBox5.TabIndex = 106
    Me.TextBox5.Visible = False
    '
    'TextBox7
    '
    Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox7.Location = New System.Drawing.Point(43, 145)
    Me.TextBox7.Name = "TextBox7"
    Me.TextBox7.ReadOnly = True
    Me.TextBox7.Size = New System.Drawing.Size(19, 31)
    Me.TextBox7.TabIndex = 107
    Me.TextBox7.Visible = False
    '
    'Timer1
    '
    Me.Timer1.Interval = 1000
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label17.Location = New System.Drawing.Point(262, 223)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(35, 37)
    Me.Label17.TabIndex = 108
    Me.Label17.Text = "0"
    Me.Label17.Visible = False
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(191, 189)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(18, 25)
    Me.Label2.TabIndex = 109
    Me.Label2.Text = ";"
    Me.Label2.Visible = False
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(573, 468)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.TextBox7)
    Me.Controls.Add(Me.TextBox5)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.TextBox6)
    Me.Controls.Add(Me.TextBox4)
    Me.Controls.Add(Me.TextBox3)
    Me.Controls.Add(Me.TextBox1)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.TextBox2)
    Me.Controls.Add(Me.ListBox1)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.TextBox8)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.txtStntNum)
    Me.Controls.Add(Me.lblStntNum)
    Me.Controls.Add(Me.txtInstr)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label1)
    Me.Name = "Form1"
    Me.Text = "Program 3 (Jane Smith)"
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
  Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents txtStntNum As System.Windows.Forms.TextBox
  Friend WithEvents lblStntNum As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtInstr As System.Windows.Forms.TextBox
  Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
End Class

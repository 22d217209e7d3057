<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFileFormats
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFileFormats))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-1, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "All data colunms after Pore Pressure are ignored"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 111)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(322, 239)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-1, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(474, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Header lines will be read in automatically into project information textboxes if " &
    "keywords are the same"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "DOTD Fugro file format"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(420, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Header lines should be in this order and follow the pattern    keyword comma inf" &
    "ormation"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(670, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(420, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Header lines should be in this order and follow the pattern    keyword comma inf" &
    "ormation"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(670, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "DOTD Vertek file format"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(670, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(474, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Header lines will be read in automatically into project information textboxes if " &
    "keywords are the same"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(673, 309)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(322, 319)
        Me.RichTextBox2.TabIndex = 8
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(670, 282)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "The Tip COR column will be ignored."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(670, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(439, 26)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Special format for DOTD HQ depth, tip, tip corrected, friction, u2  in comma deli" &
    "mited format " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with 22 lines of headers included."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(0, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(409, 26)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Special format for DOTD HQ depth, speed, tip, friction, u2  in comma delimited fo" &
    "rmat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with 14 lines of headers included."
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(0, 88)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(92, 79)
        Me.RichTextBox3.TabIndex = 14
        Me.RichTextBox3.Text = "Depth,Tip,Sleeve" & Global.Microsoft.VisualBasic.ChrW(10) & "ft,tsf,tsf" & Global.Microsoft.VisualBasic.ChrW(10) & "0.00,0.03,-0.003" & Global.Microsoft.VisualBasic.ChrW(10) & "0.07,0.03,-0.003" & Global.Microsoft.VisualBasic.ChrW(10) & "0.13,0.04,-0.002"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-1, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(261, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Depth, tip, friction in comma or space delimited format."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(-2, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(396, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Data columns must be in depth, tip, sleeve order.  All other columns will be igno" &
    "red."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(-1, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(446, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "All header lines will be ignored. User must enter the number of header lines on t" &
    "he import form."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 17)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Standard file format"
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Location = New System.Drawing.Point(148, 88)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(139, 89)
        Me.RichTextBox4.TabIndex = 19
        Me.RichTextBox4.Text = "    0.07       0       0" & Global.Microsoft.VisualBasic.ChrW(10) & "    0.13       0       0" & Global.Microsoft.VisualBasic.ChrW(10) & "     0.2       0       0" &
    Global.Microsoft.VisualBasic.ChrW(10) & "    0.26       0       0" & Global.Microsoft.VisualBasic.ChrW(10) & "    0.33       0       0" & Global.Microsoft.VisualBasic.ChrW(10) & "    0.39       0       0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(472, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Depth, tip, friction and additonal pore pressure measurement(s) in comma or space" &
    " delimited format."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 17)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Piezocone file format"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(446, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "All header lines will be ignored. User must enter the number of header lines on t" &
    "he import form."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(442, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Data columns must be in depth, tip, sleeve, pressure order.  All other columns wi" &
    "ll be ignored."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(332, 13)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Additional u1,u2 pressure choices and order must be chosen by user."
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(231, 93)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(220, 89)
        Me.RichTextBox5.TabIndex = 26
        Me.RichTextBox5.Text = resources.GetString("RichTextBox5.Text")
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Location = New System.Drawing.Point(16, 93)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(178, 79)
        Me.RichTextBox6.TabIndex = 25
        Me.RichTextBox6.Text = "Depth,Tip,Sleeve, u2, u1" & Global.Microsoft.VisualBasic.ChrW(10) & "ft,tsf,tsf, tsf, tsf" & Global.Microsoft.VisualBasic.ChrW(10) & "0.00,0.03,-0.003, -0.001, 0.002" & Global.Microsoft.VisualBasic.ChrW(10) & "0.07,0.03,-" &
    "0.003, 0.002, -0.05" & Global.Microsoft.VisualBasic.ChrW(10) & "0.13,0.04,-0.002, 0.0003, 0.004" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(-2, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(479, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Unit system must be the same for all columns.  See User choice for units on impor" &
    "t form for guidance."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(-2, 292)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(479, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Unit system must be the same for all columns.  See User choice for units on impor" &
    "t form for guidance."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(671, 296)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(479, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "Unit system must be the same for all columns.  See User choice for units on impor" &
    "t form for guidance."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(13, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(479, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Unit system must be the same for all columns.  See User choice for units on impor" &
    "t form for guidance."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(2, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(518, 429)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox2.Location = New System.Drawing.Point(644, 203)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(518, 429)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RichTextBox4)
        Me.GroupBox3.Controls.Add(Me.RichTextBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(517, 189)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.RichTextBox5)
        Me.GroupBox4.Controls.Add(Me.RichTextBox6)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(644, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(517, 186)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(357, 355)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 26)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Data colum headers " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "must match exactly " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'FrmFileFormats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1174, 635)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "FrmFileFormats"
        Me.Text = "File Format Examples"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RichTextBox4 As RichTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents RichTextBox6 As RichTextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label24 As Label
End Class

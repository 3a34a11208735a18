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
        Me.TextBoxlineimp = New System.Windows.Forms.TextBox()
        Me.TextBox1Mhz = New System.Windows.Forms.TextBox()
        Me.TextBox10Mhz = New System.Windows.Forms.TextBox()
        Me.TextBox100Mhz = New System.Windows.Forms.TextBox()
        Me.TextBoxvf = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxfr = New System.Windows.Forms.TextBox()
        Me.TextBoxllen = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.TextBoxr = New System.Windows.Forms.TextBox()
        Me.TextBoxX = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBoxMhz = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButtoninput = New System.Windows.Forms.RadioButton()
        Me.RadioButtonload = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxUser = New System.Windows.Forms.GroupBox()
        Me.TextBoxlossat = New System.Windows.Forms.TextBox()
        Me.LabelatM = New System.Windows.Forms.Label()
        Me.TextBoxj = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1ftm = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupBoxMhz.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBoxUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxlineimp
        '
        Me.TextBoxlineimp.Location = New System.Drawing.Point(273, 35)
        Me.TextBoxlineimp.Name = "TextBoxlineimp"
        Me.TextBoxlineimp.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxlineimp.TabIndex = 6
        Me.TextBoxlineimp.Text = "51.5"
        '
        'TextBox1Mhz
        '
        Me.TextBox1Mhz.Location = New System.Drawing.Point(66, 16)
        Me.TextBox1Mhz.Name = "TextBox1Mhz"
        Me.TextBox1Mhz.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1Mhz.TabIndex = 8
        Me.TextBox1Mhz.Text = "0.325"
        '
        'TextBox10Mhz
        '
        Me.TextBox10Mhz.Location = New System.Drawing.Point(66, 42)
        Me.TextBox10Mhz.Name = "TextBox10Mhz"
        Me.TextBox10Mhz.Size = New System.Drawing.Size(60, 20)
        Me.TextBox10Mhz.TabIndex = 9
        Me.TextBox10Mhz.Text = "1.06"
        '
        'TextBox100Mhz
        '
        Me.TextBox100Mhz.Location = New System.Drawing.Point(66, 69)
        Me.TextBox100Mhz.Name = "TextBox100Mhz"
        Me.TextBox100Mhz.Size = New System.Drawing.Size(60, 20)
        Me.TextBox100Mhz.TabIndex = 10
        Me.TextBox100Mhz.Text = "3.67"
        '
        'TextBoxvf
        '
        Me.TextBoxvf.Location = New System.Drawing.Point(273, 62)
        Me.TextBoxvf.Name = "TextBoxvf"
        Me.TextBoxvf.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxvf.TabIndex = 7
        Me.TextBoxvf.Text = "0.66"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(210, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Zline"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "VF"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "1Mhz"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "10Mhz"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "100Mhz"
        '
        'TextBoxfr
        '
        Me.TextBoxfr.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBoxfr.ContextMenu = Nothing
        Me.TextBoxfr.Location = New System.Drawing.Point(77, 35)
        Me.TextBoxfr.Name = "TextBoxfr"
        Me.TextBoxfr.Size = New System.Drawing.Size(62, 20)
        Me.TextBoxfr.TabIndex = 4
        Me.TextBoxfr.Text = "14.0"
        Me.TextBoxfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxllen
        '
        Me.TextBoxllen.Location = New System.Drawing.Point(77, 62)
        Me.TextBoxllen.Name = "TextBoxllen"
        Me.TextBoxllen.Size = New System.Drawing.Size(62, 20)
        Me.TextBoxllen.TabIndex = 5
        Me.TextBoxllen.Text = "30.48"
        Me.TextBoxllen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Freq"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Length"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(25, 98)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(152, 105)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.TabStop = False
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Enabled = False
        Me.ButtonCalc.Location = New System.Drawing.Point(23, 158)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(106, 23)
        Me.ButtonCalc.TabIndex = 15
        Me.ButtonCalc.Text = "Calculate Zin"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'TextBoxr
        '
        Me.TextBoxr.Location = New System.Drawing.Point(29, 23)
        Me.TextBoxr.Name = "TextBoxr"
        Me.TextBoxr.Size = New System.Drawing.Size(49, 20)
        Me.TextBoxr.TabIndex = 11
        Me.TextBoxr.Text = "25"
        '
        'TextBoxX
        '
        Me.TextBoxX.Location = New System.Drawing.Point(29, 50)
        Me.TextBoxX.Name = "TextBoxX"
        Me.TextBoxX.Size = New System.Drawing.Size(49, 20)
        Me.TextBoxX.TabIndex = 12
        Me.TextBoxX.Text = "10"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "R"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "+/-X"
        '
        'GroupBoxMhz
        '
        Me.GroupBoxMhz.Controls.Add(Me.TextBox1Mhz)
        Me.GroupBoxMhz.Controls.Add(Me.Label3)
        Me.GroupBoxMhz.Controls.Add(Me.TextBox10Mhz)
        Me.GroupBoxMhz.Controls.Add(Me.TextBox100Mhz)
        Me.GroupBoxMhz.Controls.Add(Me.Label4)
        Me.GroupBoxMhz.Controls.Add(Me.Label5)
        Me.GroupBoxMhz.Location = New System.Drawing.Point(207, 98)
        Me.GroupBoxMhz.Name = "GroupBoxMhz"
        Me.GroupBoxMhz.Size = New System.Drawing.Size(145, 105)
        Me.GroupBoxMhz.TabIndex = 20
        Me.GroupBoxMhz.TabStop = False
        Me.GroupBoxMhz.Text = "dB loss / 100 feet"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonCalc)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.TextBoxr)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TextBoxX)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(370, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 191)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Impedance"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(114, 52)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = vbCrLf & vbCrLf & "Click on feet / metres" & vbCrLf & "to swop between them"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButtoninput)
        Me.GroupBox4.Controls.Add(Me.RadioButtonload)
        Me.GroupBox4.Location = New System.Drawing.Point(84, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(54, 57)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        '
        'RadioButtoninput
        '
        Me.RadioButtoninput.AutoSize = True
        Me.RadioButtoninput.Location = New System.Drawing.Point(6, 38)
        Me.RadioButtoninput.Name = "RadioButtoninput"
        Me.RadioButtoninput.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtoninput.TabIndex = 21
        Me.RadioButtoninput.TabStop = True
        Me.RadioButtoninput.Text = "input"
        Me.RadioButtoninput.UseVisualStyleBackColor = True
        '
        'RadioButtonload
        '
        Me.RadioButtonload.AutoSize = True
        Me.RadioButtonload.Checked = True
        Me.RadioButtonload.Location = New System.Drawing.Point(6, 11)
        Me.RadioButtonload.Name = "RadioButtonload"
        Me.RadioButtonload.Size = New System.Drawing.Size(45, 17)
        Me.RadioButtonload.TabIndex = 20
        Me.RadioButtonload.TabStop = True
        Me.RadioButtonload.Text = "load"
        Me.ToolTip1.SetToolTip(Me.RadioButtonload, "normally checked , type in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impedance of antenna to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculate seen line input Z")
        Me.RadioButtonload.UseVisualStyleBackColor = True
        '
        'GroupBoxUser
        '
        Me.GroupBoxUser.Controls.Add(Me.TextBoxlossat)
        Me.GroupBoxUser.Controls.Add(Me.LabelatM)
        Me.GroupBoxUser.Controls.Add(Me.TextBoxj)
        Me.GroupBoxUser.Controls.Add(Me.Label12)
        Me.GroupBoxUser.Location = New System.Drawing.Point(207, 98)
        Me.GroupBoxUser.Name = "GroupBoxUser"
        Me.GroupBoxUser.Size = New System.Drawing.Size(145, 105)
        Me.GroupBoxUser.TabIndex = 21
        Me.GroupBoxUser.TabStop = False
        Me.GroupBoxUser.Text = "dB loss / 100 feet"
        Me.ToolTip1.SetToolTip(Me.GroupBoxUser, "Expert Mode")
        Me.GroupBoxUser.Visible = False
        '
        'TextBoxlossat
        '
        Me.TextBoxlossat.Location = New System.Drawing.Point(62, 38)
        Me.TextBoxlossat.Name = "TextBoxlossat"
        Me.TextBoxlossat.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxlossat.TabIndex = 8
        Me.TextBoxlossat.Text = "0.325"
        '
        'LabelatM
        '
        Me.LabelatM.AutoSize = True
        Me.LabelatM.Location = New System.Drawing.Point(6, 20)
        Me.LabelatM.Name = "LabelatM"
        Me.LabelatM.Size = New System.Drawing.Size(73, 13)
        Me.LabelatM.TabIndex = 7
        Me.LabelatM.Text = "loss dB/100 ft"
        '
        'TextBoxj
        '
        Me.TextBoxj.Location = New System.Drawing.Point(66, 69)
        Me.TextBoxj.Name = "TextBoxj"
        Me.TextBoxj.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxj.TabIndex = 9
        Me.TextBoxj.Text = "-1.06"
        Me.ToolTip1.SetToolTip(Me.TextBoxj, "Should be -ve")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Cable  j"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(145, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Mhz"
        '
        'Label1ftm
        '
        Me.Label1ftm.AutoSize = True
        Me.Label1ftm.Location = New System.Drawing.Point(145, 65)
        Me.Label1ftm.Name = "Label1ftm"
        Me.Label1ftm.Size = New System.Drawing.Size(38, 13)
        Me.Label1ftm.TabIndex = 27
        Me.Label1ftm.Text = "metres"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Cable"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(77, 9)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(163, 21)
        Me.ComboBox1.TabIndex = 30
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 211)
        Me.Controls.Add(Me.GroupBoxUser)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1ftm)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxMhz)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBoxllen)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxfr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxvf)
        Me.Controls.Add(Me.TextBoxlineimp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "lineZcalc 2.00"
        Me.GroupBoxMhz.ResumeLayout(False)
        Me.GroupBoxMhz.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBoxUser.ResumeLayout(False)
        Me.GroupBoxUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxlineimp As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1Mhz As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10Mhz As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100Mhz As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxvf As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxfr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxllen As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents TextBoxr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMhz As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtoninput As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonload As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1ftm As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxUser As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxlossat As System.Windows.Forms.TextBox
    Friend WithEvents LabelatM As System.Windows.Forms.Label
    Friend WithEvents TextBoxj As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_VF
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBoxylH = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxhcx = New System.Windows.Forms.TextBox
        Me.TextBoxhcr = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxhsx = New System.Windows.Forms.TextBox
        Me.TextBoxhsr = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxhox = New System.Windows.Forms.TextBox
        Me.TextBoxhor = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxhfr = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Buttonhi = New System.Windows.Forms.Button
        Me.Label1lossh = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxllft = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBoxylL = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxlcx = New System.Windows.Forms.TextBox
        Me.TextBoxlcr = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxlsx = New System.Windows.Forms.TextBox
        Me.TextBoxlsr = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBoxlox = New System.Windows.Forms.TextBox
        Me.TextBoxlor = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxlfr = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Buttonlo = New System.Windows.Forms.Button
        Me.Labellossl = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBoxSave = New System.Windows.Forms.GroupBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.TextBox2vf = New System.Windows.Forms.TextBox
        Me.Labelvf = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ButtonTry = New System.Windows.Forms.Button
        Me.Labellf = New System.Windows.Forms.Label
        Me.Labelhf = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.LabelErr = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBoxSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TextBoxylH)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxhfr)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 360)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Higher Frequency"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(28, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "yl"
        '
        'TextBoxylH
        '
        Me.TextBoxylH.Location = New System.Drawing.Point(68, 321)
        Me.TextBoxylH.Name = "TextBoxylH"
        Me.TextBoxylH.ReadOnly = True
        Me.TextBoxylH.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxylH.TabIndex = 9
        Me.TextBoxylH.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.TextBoxhcx)
        Me.GroupBox4.Controls.Add(Me.TextBoxhcr)
        Me.GroupBox4.Location = New System.Drawing.Point(22, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calculated LineZ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "X"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "R"
        '
        'TextBoxhcx
        '
        Me.TextBoxhcx.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxhcx.Name = "TextBoxhcx"
        Me.TextBoxhcx.ReadOnly = True
        Me.TextBoxhcx.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhcx.TabIndex = 4
        Me.TextBoxhcx.TabStop = False
        '
        'TextBoxhcr
        '
        Me.TextBoxhcr.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxhcr.Name = "TextBoxhcr"
        Me.TextBoxhcr.ReadOnly = True
        Me.TextBoxhcr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhcr.TabIndex = 3
        Me.TextBoxhcr.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxhsx)
        Me.GroupBox3.Controls.Add(Me.TextBoxhsr)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 151)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Shorted Z"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "X"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "R"
        '
        'TextBoxhsx
        '
        Me.TextBoxhsx.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxhsx.Name = "TextBoxhsx"
        Me.TextBoxhsx.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhsx.TabIndex = 6
        Me.TextBoxhsx.Text = "53.355"
        '
        'TextBoxhsr
        '
        Me.TextBoxhsr.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxhsr.Name = "TextBoxhsr"
        Me.TextBoxhsr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhsr.TabIndex = 5
        Me.TextBoxhsr.Text = "13.72"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextBoxhox)
        Me.GroupBox2.Controls.Add(Me.TextBoxhor)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Open Z"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "X"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "R"
        '
        'TextBoxhox
        '
        Me.TextBoxhox.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxhox.Name = "TextBoxhox"
        Me.TextBoxhox.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhox.TabIndex = 4
        Me.TextBoxhox.Text = "-47.102"
        '
        'TextBoxhor
        '
        Me.TextBoxhor.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxhor.Name = "TextBoxhor"
        Me.TextBoxhor.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhor.TabIndex = 3
        Me.TextBoxhor.Text = "11.549"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(160, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Mhz"
        '
        'TextBoxhfr
        '
        Me.TextBoxhfr.Location = New System.Drawing.Point(68, 27)
        Me.TextBoxhfr.Name = "TextBoxhfr"
        Me.TextBoxhfr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxhfr.TabIndex = 2
        Me.TextBoxhfr.Text = "36.0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Freq"
        '
        'Buttonhi
        '
        Me.Buttonhi.Location = New System.Drawing.Point(142, 457)
        Me.Buttonhi.Name = "Buttonhi"
        Me.Buttonhi.Size = New System.Drawing.Size(100, 23)
        Me.Buttonhi.TabIndex = 8
        Me.Buttonhi.Text = "Calculate high F"
        Me.Buttonhi.UseVisualStyleBackColor = True
        '
        'Label1lossh
        '
        Me.Label1lossh.AutoSize = True
        Me.Label1lossh.Location = New System.Drawing.Point(61, 34)
        Me.Label1lossh.Name = "Label1lossh"
        Me.Label1lossh.Size = New System.Drawing.Size(29, 13)
        Me.Label1lossh.TabIndex = 9
        Me.Label1lossh.Text = "Loss"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Line length"
        '
        'TextBoxllft
        '
        Me.TextBoxllft.Location = New System.Drawing.Point(142, 25)
        Me.TextBoxllft.Name = "TextBoxllft"
        Me.TextBoxllft.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxllft.TabIndex = 1
        Me.TextBoxllft.Text = "11.55"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "metres"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TextBoxylL)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox8)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.TextBoxlfr)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Location = New System.Drawing.Point(254, 62)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(206, 360)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Lower Frequency"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(29, 324)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "yl"
        '
        'TextBoxylL
        '
        Me.TextBoxylL.Location = New System.Drawing.Point(68, 321)
        Me.TextBoxylL.Name = "TextBoxylL"
        Me.TextBoxylL.ReadOnly = True
        Me.TextBoxylL.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxylL.TabIndex = 10
        Me.TextBoxylL.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.TextBoxlcx)
        Me.GroupBox6.Controls.Add(Me.TextBoxlcr)
        Me.GroupBox6.Location = New System.Drawing.Point(22, 236)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calculated LineZ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "X"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "R"
        '
        'TextBoxlcx
        '
        Me.TextBoxlcx.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxlcx.Name = "TextBoxlcx"
        Me.TextBoxlcx.ReadOnly = True
        Me.TextBoxlcx.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlcx.TabIndex = 4
        Me.TextBoxlcx.TabStop = False
        '
        'TextBoxlcr
        '
        Me.TextBoxlcr.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxlcr.Name = "TextBoxlcr"
        Me.TextBoxlcr.ReadOnly = True
        Me.TextBoxlcr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlcr.TabIndex = 3
        Me.TextBoxlcr.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.TextBoxlsx)
        Me.GroupBox7.Controls.Add(Me.TextBoxlsr)
        Me.GroupBox7.Location = New System.Drawing.Point(22, 151)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Shorted Z"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "X"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "R"
        '
        'TextBoxlsx
        '
        Me.TextBoxlsx.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxlsx.Name = "TextBoxlsx"
        Me.TextBoxlsx.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlsx.TabIndex = 11
        Me.TextBoxlsx.Text = "186.6"
        '
        'TextBoxlsr
        '
        Me.TextBoxlsr.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxlsr.Name = "TextBoxlsr"
        Me.TextBoxlsr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlsr.TabIndex = 10
        Me.TextBoxlsr.Text = "56.9"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.TextBoxlox)
        Me.GroupBox8.Controls.Add(Me.TextBoxlor)
        Me.GroupBox8.Location = New System.Drawing.Point(22, 66)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(165, 79)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Open Z"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "X"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "R"
        '
        'TextBoxlox
        '
        Me.TextBoxlox.Location = New System.Drawing.Point(46, 53)
        Me.TextBoxlox.Name = "TextBoxlox"
        Me.TextBoxlox.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlox.TabIndex = 9
        Me.TextBoxlox.Text = "-13.3"
        '
        'TextBoxlor
        '
        Me.TextBoxlor.Location = New System.Drawing.Point(46, 19)
        Me.TextBoxlor.Name = "TextBoxlor"
        Me.TextBoxlor.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlor.TabIndex = 8
        Me.TextBoxlor.Text = "3.4"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(160, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Mhz"
        '
        'TextBoxlfr
        '
        Me.TextBoxlfr.Location = New System.Drawing.Point(68, 27)
        Me.TextBoxlfr.Name = "TextBoxlfr"
        Me.TextBoxlfr.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxlfr.TabIndex = 7
        Me.TextBoxlfr.Text = "12.0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Freq"
        '
        'Buttonlo
        '
        Me.Buttonlo.Location = New System.Drawing.Point(360, 457)
        Me.Buttonlo.Name = "Buttonlo"
        Me.Buttonlo.Size = New System.Drawing.Size(100, 23)
        Me.Buttonlo.TabIndex = 8
        Me.Buttonlo.Text = "Calculate low F"
        Me.Buttonlo.UseVisualStyleBackColor = True
        '
        'Labellossl
        '
        Me.Labellossl.AutoSize = True
        Me.Labellossl.Location = New System.Drawing.Point(61, 68)
        Me.Labellossl.Name = "Labellossl"
        Me.Labellossl.Size = New System.Drawing.Size(29, 13)
        Me.Labellossl.TabIndex = 9
        Me.Labellossl.Text = "Loss"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBoxSave)
        Me.GroupBox9.Controls.Add(Me.TextBox1)
        Me.GroupBox9.Controls.Add(Me.ButtonTry)
        Me.GroupBox9.Controls.Add(Me.Labellf)
        Me.GroupBox9.Controls.Add(Me.Labelhf)
        Me.GroupBox9.Controls.Add(Me.Label1lossh)
        Me.GroupBox9.Controls.Add(Me.Labellossl)
        Me.GroupBox9.Location = New System.Drawing.Point(483, 28)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(172, 410)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Results"
        Me.GroupBox9.Visible = False
        '
        'GroupBoxSave
        '
        Me.GroupBoxSave.Controls.Add(Me.ButtonSave)
        Me.GroupBoxSave.Controls.Add(Me.TextBox2vf)
        Me.GroupBoxSave.Controls.Add(Me.Labelvf)
        Me.GroupBoxSave.Location = New System.Drawing.Point(11, 332)
        Me.GroupBoxSave.Name = "GroupBoxSave"
        Me.GroupBoxSave.Size = New System.Drawing.Size(146, 74)
        Me.GroupBoxSave.TabIndex = 22
        Me.GroupBoxSave.TabStop = False
        Me.GroupBoxSave.Visible = False
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(61, 45)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(56, 23)
        Me.ButtonSave.TabIndex = 16
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextBox2vf
        '
        Me.TextBox2vf.Location = New System.Drawing.Point(53, 15)
        Me.TextBox2vf.Name = "TextBox2vf"
        Me.TextBox2vf.Size = New System.Drawing.Size(64, 20)
        Me.TextBox2vf.TabIndex = 15
        '
        'Labelvf
        '
        Me.Labelvf.AutoSize = True
        Me.Labelvf.Location = New System.Drawing.Point(16, 18)
        Me.Labelvf.Name = "Labelvf"
        Me.Labelvf.Size = New System.Drawing.Size(17, 13)
        Me.Labelvf.TabIndex = 23
        Me.Labelvf.Text = "Vf"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 220)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(134, 106)
        Me.TextBox1.TabIndex = 14
        '
        'ButtonTry
        '
        Me.ButtonTry.Location = New System.Drawing.Point(26, 177)
        Me.ButtonTry.Name = "ButtonTry"
        Me.ButtonTry.Size = New System.Drawing.Size(75, 23)
        Me.ButtonTry.TabIndex = 16
        Me.ButtonTry.Text = "Try VF"
        Me.ButtonTry.UseVisualStyleBackColor = True
        Me.ButtonTry.Visible = False
        '
        'Labellf
        '
        Me.Labellf.AutoSize = True
        Me.Labellf.Location = New System.Drawing.Point(8, 68)
        Me.Labellf.Name = "Labellf"
        Me.Labellf.Size = New System.Drawing.Size(36, 13)
        Me.Labellf.TabIndex = 11
        Me.Labellf.Text = "Lower"
        '
        'Labelhf
        '
        Me.Labelhf.AutoSize = True
        Me.Labelhf.Location = New System.Drawing.Point(6, 34)
        Me.Labelhf.Name = "Labelhf"
        Me.Labelhf.Size = New System.Drawing.Size(38, 13)
        Me.Labelhf.TabIndex = 10
        Me.Labelhf.Text = "Higher"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(555, 457)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LabelErr
        '
        Me.LabelErr.AutoSize = True
        Me.LabelErr.ForeColor = System.Drawing.Color.Red
        Me.LabelErr.Location = New System.Drawing.Point(296, 28)
        Me.LabelErr.Name = "LabelErr"
        Me.LabelErr.Size = New System.Drawing.Size(55, 13)
        Me.LabelErr.TabIndex = 12
        Me.LabelErr.Text = "Error input"
        Me.LabelErr.Visible = False
        '
        'Form_VF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 492)
        Me.Controls.Add(Me.LabelErr)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Buttonhi)
        Me.Controls.Add(Me.Buttonlo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxllft)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(679, 520)
        Me.MinimizeBox = False
        Me.Name = "Form_VF"
        Me.Text = "VF calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBoxSave.ResumeLayout(False)
        Me.GroupBoxSave.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxhox As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxhor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxhfr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxllft As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxhcx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxhcr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxhsx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxhsr As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Buttonhi As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Buttonlo As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxlcx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxlcr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxlsx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxlsr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxlox As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxlor As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxlfr As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1lossh As System.Windows.Forms.Label
    Friend WithEvents Labellossl As System.Windows.Forms.Label
    Friend WithEvents TextBoxylH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxylL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Labellf As System.Windows.Forms.Label
    Friend WithEvents Labelhf As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTry As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelErr As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents Labelvf As System.Windows.Forms.Label
    Friend WithEvents TextBox2vf As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSave As System.Windows.Forms.GroupBox

End Class

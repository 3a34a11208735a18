<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_FDlen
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxminR = New System.Windows.Forms.TextBox()
        Me.TextBoxmaxR = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxminX = New System.Windows.Forms.TextBox()
        Me.TextBoxmaxX = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxminZ = New System.Windows.Forms.TextBox()
        Me.TextBoxmaxZ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBoxmaxdb = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RBskipdb = New System.Windows.Forms.RadioButton()
        Me.RbAll = New System.Windows.Forms.RadioButton()
        Me.RbskipZ = New System.Windows.Forms.RadioButton()
        Me.RbskipX = New System.Windows.Forms.RadioButton()
        Me.RbSkipR = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxloss100 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelmm = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxvf = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1maxlen = New System.Windows.Forms.TextBox()
        Me.TextBox1minlen = New System.Windows.Forms.TextBox()
        Me.TextBoxloss10 = New System.Windows.Forms.TextBox()
        Me.TextBoxloss1 = New System.Windows.Forms.TextBox()
        Me.TextBoxlineZ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Labelerr = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "< R <"
        '
        'TextBoxminR
        '
        Me.TextBoxminR.Location = New System.Drawing.Point(17, 19)
        Me.TextBoxminR.Name = "TextBoxminR"
        Me.TextBoxminR.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxminR.TabIndex = 9
        Me.TextBoxminR.Text = "40"
        '
        'TextBoxmaxR
        '
        Me.TextBoxmaxR.Location = New System.Drawing.Point(114, 19)
        Me.TextBoxmaxR.Name = "TextBoxmaxR"
        Me.TextBoxmaxR.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxmaxR.TabIndex = 10
        Me.TextBoxmaxR.Text = "500"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxminR)
        Me.GroupBox1.Controls.Add(Me.TextBoxmaxR)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 49)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resisitance"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxminX)
        Me.GroupBox2.Controls.Add(Me.TextBoxmaxX)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 49)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reactance"
        '
        'TextBoxminX
        '
        Me.TextBoxminX.Location = New System.Drawing.Point(17, 19)
        Me.TextBoxminX.Name = "TextBoxminX"
        Me.TextBoxminX.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxminX.TabIndex = 11
        Me.TextBoxminX.Text = "-150"
        '
        'TextBoxmaxX
        '
        Me.TextBoxmaxX.Location = New System.Drawing.Point(114, 19)
        Me.TextBoxmaxX.Name = "TextBoxmaxX"
        Me.TextBoxmaxX.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxmaxX.TabIndex = 12
        Me.TextBoxmaxX.Text = "1500"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(76, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "< X <"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxminZ)
        Me.GroupBox3.Controls.Add(Me.TextBoxmaxZ)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 134)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 49)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Impedance"
        '
        'TextBoxminZ
        '
        Me.TextBoxminZ.Location = New System.Drawing.Point(17, 19)
        Me.TextBoxminZ.Name = "TextBoxminZ"
        Me.TextBoxminZ.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxminZ.TabIndex = 13
        Me.TextBoxminZ.Text = "100"
        '
        'TextBoxmaxZ
        '
        Me.TextBoxmaxZ.Location = New System.Drawing.Point(114, 19)
        Me.TextBoxmaxZ.Name = "TextBoxmaxZ"
        Me.TextBoxmaxZ.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxmaxZ.TabIndex = 14
        Me.TextBoxmaxZ.Text = "1500"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(76, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "< Z <"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Location = New System.Drawing.Point(246, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(293, 238)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Desired Z input range"
        Me.GroupBox4.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxmaxdb)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 183)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(189, 49)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Loss"
        '
        'TextBoxmaxdb
        '
        Me.TextBoxmaxdb.Location = New System.Drawing.Point(114, 19)
        Me.TextBoxmaxdb.Name = "TextBoxmaxdb"
        Me.TextBoxmaxdb.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxmaxdb.TabIndex = 14
        Me.TextBoxmaxdb.Text = "1.0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(51, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "dB loss <"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Enter minimum and maximum values:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RBskipdb)
        Me.GroupBox6.Controls.Add(Me.RbAll)
        Me.GroupBox6.Controls.Add(Me.RbskipZ)
        Me.GroupBox6.Controls.Add(Me.RbskipX)
        Me.GroupBox6.Controls.Add(Me.RbSkipR)
        Me.GroupBox6.Location = New System.Drawing.Point(206, 11)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(77, 221)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        '
        'RBskipdb
        '
        Me.RBskipdb.AutoSize = True
        Me.RBskipdb.Location = New System.Drawing.Point(6, 192)
        Me.RBskipdb.Name = "RBskipdb"
        Me.RBskipdb.Size = New System.Drawing.Size(43, 17)
        Me.RBskipdb.TabIndex = 19
        Me.RBskipdb.TabStop = True
        Me.RBskipdb.Text = "Any"
        Me.RBskipdb.UseVisualStyleBackColor = True
        '
        'RbAll
        '
        Me.RbAll.AutoSize = True
        Me.RbAll.Checked = True
        Me.RbAll.Location = New System.Drawing.Point(6, 9)
        Me.RbAll.Name = "RbAll"
        Me.RbAll.Size = New System.Drawing.Size(59, 17)
        Me.RbAll.TabIndex = 15
        Me.RbAll.TabStop = True
        Me.RbAll.Text = "Test all"
        Me.RbAll.UseVisualStyleBackColor = True
        '
        'RbskipZ
        '
        Me.RbskipZ.AutoSize = True
        Me.RbskipZ.Location = New System.Drawing.Point(6, 143)
        Me.RbskipZ.Name = "RbskipZ"
        Me.RbskipZ.Size = New System.Drawing.Size(43, 17)
        Me.RbskipZ.TabIndex = 18
        Me.RbskipZ.TabStop = True
        Me.RbskipZ.Text = "Any"
        Me.RbskipZ.UseVisualStyleBackColor = True
        '
        'RbskipX
        '
        Me.RbskipX.AutoSize = True
        Me.RbskipX.Location = New System.Drawing.Point(6, 94)
        Me.RbskipX.Name = "RbskipX"
        Me.RbskipX.Size = New System.Drawing.Size(43, 17)
        Me.RbskipX.TabIndex = 17
        Me.RbskipX.Text = "Any"
        Me.RbskipX.UseVisualStyleBackColor = True
        '
        'RbSkipR
        '
        Me.RbSkipR.AutoSize = True
        Me.RbSkipR.Location = New System.Drawing.Point(6, 45)
        Me.RbSkipR.Name = "RbSkipR"
        Me.RbSkipR.Size = New System.Drawing.Size(43, 17)
        Me.RbSkipR.TabIndex = 16
        Me.RbSkipR.Text = "Any"
        Me.RbSkipR.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.TextBoxloss100)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Labelmm)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.TextBoxvf)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TextBox1maxlen)
        Me.GroupBox5.Controls.Add(Me.TextBox1minlen)
        Me.GroupBox5.Controls.Add(Me.TextBoxloss10)
        Me.GroupBox5.Controls.Add(Me.TextBoxloss1)
        Me.GroupBox5.Controls.Add(Me.TextBoxlineZ)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 51)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 242)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Line"
        Me.GroupBox5.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(174, 127)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "dB/100ft"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(174, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "dB/100ft"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(174, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "dB/100ft"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(37, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "loss 100Mhz"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxloss100
        '
        Me.TextBoxloss100.Location = New System.Drawing.Point(115, 124)
        Me.TextBoxloss100.Name = "TextBoxloss100"
        Me.TextBoxloss100.ReadOnly = True
        Me.TextBoxloss100.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxloss100.TabIndex = 16
        Me.TextBoxloss100.Text = "0.2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(184, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "metres"
        '
        'Labelmm
        '
        Me.Labelmm.AutoSize = True
        Me.Labelmm.Location = New System.Drawing.Point(152, 218)
        Me.Labelmm.Name = "Labelmm"
        Me.Labelmm.Size = New System.Drawing.Size(16, 13)
        Me.Labelmm.TabIndex = 14
        Me.Labelmm.Text = "of"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Match"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(82, 216)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown1.TabIndex = 8
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "VF"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Min length feeder"
        '
        'TextBoxvf
        '
        Me.TextBoxvf.Location = New System.Drawing.Point(115, 40)
        Me.TextBoxvf.Name = "TextBoxvf"
        Me.TextBoxvf.ReadOnly = True
        Me.TextBoxvf.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxvf.TabIndex = 5
        Me.TextBoxvf.Text = "0.92"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Max length feeder"
        '
        'TextBox1maxlen
        '
        Me.TextBox1maxlen.Location = New System.Drawing.Point(113, 181)
        Me.TextBox1maxlen.Name = "TextBox1maxlen"
        Me.TextBox1maxlen.Size = New System.Drawing.Size(53, 20)
        Me.TextBox1maxlen.TabIndex = 7
        Me.TextBox1maxlen.Text = "20"
        '
        'TextBox1minlen
        '
        Me.TextBox1minlen.Location = New System.Drawing.Point(115, 155)
        Me.TextBox1minlen.Name = "TextBox1minlen"
        Me.TextBox1minlen.Size = New System.Drawing.Size(53, 20)
        Me.TextBox1minlen.TabIndex = 6
        Me.TextBox1minlen.Text = "10"
        '
        'TextBoxloss10
        '
        Me.TextBoxloss10.Location = New System.Drawing.Point(113, 95)
        Me.TextBoxloss10.Name = "TextBoxloss10"
        Me.TextBoxloss10.ReadOnly = True
        Me.TextBoxloss10.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxloss10.TabIndex = 4
        Me.TextBoxloss10.Text = "0.06"
        '
        'TextBoxloss1
        '
        Me.TextBoxloss1.Location = New System.Drawing.Point(115, 68)
        Me.TextBoxloss1.Name = "TextBoxloss1"
        Me.TextBoxloss1.ReadOnly = True
        Me.TextBoxloss1.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxloss1.TabIndex = 3
        Me.TextBoxloss1.Text = "0.02"
        '
        'TextBoxlineZ
        '
        Me.TextBoxlineZ.Location = New System.Drawing.Point(115, 14)
        Me.TextBoxlineZ.Name = "TextBoxlineZ"
        Me.TextBoxlineZ.ReadOnly = True
        Me.TextBoxlineZ.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxlineZ.TabIndex = 2
        Me.TextBoxlineZ.Text = "600"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(43, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "loss 10Mhz"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(49, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "loss 1Mhz"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(43, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Impedance"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(359, 269)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Go"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(45, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Select antenna"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Labelerr
        '
        Me.Labelerr.AutoSize = True
        Me.Labelerr.ForeColor = System.Drawing.Color.Red
        Me.Labelerr.Location = New System.Drawing.Point(270, 253)
        Me.Labelerr.Name = "Labelerr"
        Me.Labelerr.Size = New System.Drawing.Size(70, 13)
        Me.Labelerr.TabIndex = 14
        Me.Labelerr.Text = "Error in Input!"
        Me.Labelerr.Visible = False
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button3.Location = New System.Drawing.Point(447, 269)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Form_FDlen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 305)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Labelerr)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(567, 333)
        Me.MinimizeBox = False
        Me.Name = "Form_FDlen"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxminR As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxmaxR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxminX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxmaxX As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxminZ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxmaxZ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxvf As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxloss10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxloss1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxlineZ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1maxlen As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1minlen As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Labelerr As System.Windows.Forms.Label
    Friend WithEvents Labelmm As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RbskipZ As System.Windows.Forms.RadioButton
    Friend WithEvents RbskipX As System.Windows.Forms.RadioButton
    Friend WithEvents RbSkipR As System.Windows.Forms.RadioButton
    Friend WithEvents RbAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxmaxdb As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RBskipdb As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxloss100 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Bal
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
        Me.TextBoxc2c = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxwd = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SWG10 = New System.Windows.Forms.ToolStripMenuItem
        Me.SWG12 = New System.Windows.Forms.ToolStripMenuItem
        Me.SWG14 = New System.Windows.Forms.ToolStripMenuItem
        Me.SWG16 = New System.Windows.Forms.ToolStripMenuItem
        Me.SWG18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AWG10 = New System.Windows.Forms.ToolStripMenuItem
        Me.AWG12 = New System.Windows.Forms.ToolStripMenuItem
        Me.AWG14 = New System.Windows.Forms.ToolStripMenuItem
        Me.AWG16 = New System.Windows.Forms.ToolStripMenuItem
        Me.AWG18 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBoxipul = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxcpul = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxci = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxvf = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Labelerr = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxc2c
        '
        Me.TextBoxc2c.Location = New System.Drawing.Point(160, 13)
        Me.TextBoxc2c.Name = "TextBoxc2c"
        Me.TextBoxc2c.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxc2c.TabIndex = 1
        Me.TextBoxc2c.Text = "101.6"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "centre to centre spacing"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "mm"
        '
        'TextBoxwd
        '
        Me.TextBoxwd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBoxwd.ContextMenu = Nothing
        Me.TextBoxwd.Location = New System.Drawing.Point(160, 39)
        Me.TextBoxwd.Name = "TextBoxwd"
        Me.TextBoxwd.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxwd.TabIndex = 2
        Me.TextBoxwd.Text = "1.3"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SWG10, Me.SWG12, Me.SWG14, Me.SWG16, Me.SWG18, Me.ToolStripSeparator1, Me.AWG10, Me.AWG12, Me.AWG14, Me.AWG16, Me.AWG18})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(117, 230)
        '
        'SWG10
        '
        Me.SWG10.Name = "SWG10"
        Me.SWG10.Size = New System.Drawing.Size(116, 22)
        Me.SWG10.Text = "SWG 10"
        '
        'SWG12
        '
        Me.SWG12.Name = "SWG12"
        Me.SWG12.Size = New System.Drawing.Size(116, 22)
        Me.SWG12.Text = "SWG 12"
        '
        'SWG14
        '
        Me.SWG14.Name = "SWG14"
        Me.SWG14.Size = New System.Drawing.Size(116, 22)
        Me.SWG14.Text = "SWG 14"
        '
        'SWG16
        '
        Me.SWG16.Name = "SWG16"
        Me.SWG16.Size = New System.Drawing.Size(116, 22)
        Me.SWG16.Text = "SWG 16"
        '
        'SWG18
        '
        Me.SWG18.Name = "SWG18"
        Me.SWG18.Size = New System.Drawing.Size(116, 22)
        Me.SWG18.Text = "SWG 18"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(113, 6)
        '
        'AWG10
        '
        Me.AWG10.Name = "AWG10"
        Me.AWG10.Size = New System.Drawing.Size(116, 22)
        Me.AWG10.Text = "AWG 10"
        '
        'AWG12
        '
        Me.AWG12.Name = "AWG12"
        Me.AWG12.Size = New System.Drawing.Size(116, 22)
        Me.AWG12.Text = "AWG 12"
        '
        'AWG14
        '
        Me.AWG14.Name = "AWG14"
        Me.AWG14.Size = New System.Drawing.Size(116, 22)
        Me.AWG14.Text = "AWG 14"
        '
        'AWG16
        '
        Me.AWG16.Name = "AWG16"
        Me.AWG16.Size = New System.Drawing.Size(116, 22)
        Me.AWG16.Text = "AWG 16"
        '
        'AWG18
        '
        Me.AWG18.Name = "AWG18"
        Me.AWG18.Size = New System.Drawing.Size(116, 22)
        Me.AWG18.Text = "AWG 18"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "wire diameter"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(235, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "mm"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(143, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Calculate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBoxipul
        '
        Me.TextBoxipul.Location = New System.Drawing.Point(151, 13)
        Me.TextBoxipul.Name = "TextBoxipul"
        Me.TextBoxipul.ReadOnly = True
        Me.TextBoxipul.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxipul.TabIndex = 7
        Me.TextBoxipul.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Inductance per metre"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(237, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "uH"
        '
        'TextBoxcpul
        '
        Me.TextBoxcpul.Location = New System.Drawing.Point(151, 41)
        Me.TextBoxcpul.Name = "TextBoxcpul"
        Me.TextBoxcpul.ReadOnly = True
        Me.TextBoxcpul.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxcpul.TabIndex = 10
        Me.TextBoxcpul.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(237, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "pf"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Capacitance per metre"
        '
        'TextBoxci
        '
        Me.TextBoxci.Location = New System.Drawing.Point(151, 71)
        Me.TextBoxci.Name = "TextBoxci"
        Me.TextBoxci.ReadOnly = True
        Me.TextBoxci.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxci.TabIndex = 13
        Me.TextBoxci.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Characteristic impedance"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(235, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "ohms"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(233, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(12, 248)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxc2c)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxwd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(297, 78)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input Wire Sizes and diameters"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextBoxipul)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBoxcpul)
        Me.GroupBox2.Controls.Add(Me.TextBoxci)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        '
        'TextBoxvf
        '
        Me.TextBoxvf.Location = New System.Drawing.Point(172, 97)
        Me.TextBoxvf.Name = "TextBoxvf"
        Me.TextBoxvf.Size = New System.Drawing.Size(69, 20)
        Me.TextBoxvf.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(121, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "VF"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(250, 100)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Labelerr
        '
        Me.Labelerr.AutoSize = True
        Me.Labelerr.ForeColor = System.Drawing.Color.Red
        Me.Labelerr.Location = New System.Drawing.Point(18, 100)
        Me.Labelerr.Name = "Labelerr"
        Me.Labelerr.Size = New System.Drawing.Size(82, 13)
        Me.Labelerr.TabIndex = 23
        Me.Labelerr.Text = "ERROR INPUT"
        Me.Labelerr.Visible = False
        '
        'Form_Bal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 283)
        Me.Controls.Add(Me.Labelerr)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxvf)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Bal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Balanced wire pair impedance calculator"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxc2c As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxwd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxipul As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxcpul As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxci As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxvf As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Labelerr As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SWG10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWG12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWG14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWG16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWG18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AWG10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AWG12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AWG14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AWG16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AWG18 As System.Windows.Forms.ToolStripMenuItem
End Class

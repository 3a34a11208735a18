' Computes the impedance seen through a transmission line, either at the input from a given load
' or at the load from a measured input, and reports cable loss and total loss. Cable data comes
' from presets read by fread when the form is first shown, from a custom "User" entry, or from
' values saved in My.Settings. The Calc handler validates every input box, builds a solver either
' from the cable's three loss figures or from a complex line impedance with a loss value, and
' prints the result. The context menus fill the frequency, R and X boxes from entries picked in
' the Form_FDlen dialog.
Imports System.Math

Public Class Form1

    Const METRE3048 As Single = 0.3048F
    Const sl983 As Single = 983.57104   'speed of light.984 feet per uS

    Private didread As Boolean = False
    ''' <summary>
    ''' Preset last picked in the combo; Calc compares the current cable fields against it to mark
    ''' edited values with "Cable *".
    ''' </summary>
    Private lastd As fread.detcable

    ''' <summary>
    ''' Checks each box in turn, turning a bad one red and giving it focus, so the last failing box
    ''' ends up focused. Nothing is computed until all checks pass. Accepted ranges are frequency 1
    ''' to 5000, line length 1 to 1000 feet after unit conversion, line impedance above 10 up to
    ''' 1000, and velocity factor above 0.5 up to 1.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        Dim r, x, f, llen, ZL As Single
        Dim error_occured As Boolean
        Dim totalloss As Single
        Dim cableloss As Single
        Dim Zloadres As solver
        Dim d1 As fread.detcable
        Dim zin As complex.ccomplex
        Dim zl1 As complex.ccomplex

        r = Val(TextBoxr.Text) 'get R input field value
        If r < 0 Then
            TextBoxr.ForeColor = Color.Red
            TextBoxr.Focus()
            error_occured = True
        Else
            TextBoxr.ForeColor = Color.Black
        End If
        If r = 0 Then TextBoxr.Text = "0"

        x = Val(TextBoxX.Text)
        If x = 0 Then TextBoxX.Text = "0"

        f = Val(TextBoxfr.Text)
        If f < 1 Or f > 5000 Then
            TextBoxfr.ForeColor = Color.Red
            TextBoxfr.Focus()
            error_occured = True
        Else
            TextBoxfr.ForeColor = Color.Black
        End If

        ' getlen returns feet, or -1 or 0 on bad or empty text, and both of those fail the range
        ' check below.
        llen = getlen(TextBoxllen, Label1ftm)
        If llen < 1 Or llen > 1000 Then
            TextBoxllen.ForeColor = Color.Red
            TextBoxllen.Focus()
            error_occured = True
        Else
            TextBoxllen.ForeColor = Color.Black
        End If

        ZL = Val(TextBoxlineimp.Text)
        If ZL <= 10 Or ZL > 1000 Then
            TextBoxlineimp.ForeColor = Color.Red
            TextBoxlineimp.Focus()
            error_occured = True
        Else
            TextBoxlineimp.ForeColor = Color.Black
        End If

        Dim vf As Single = Val(TextBoxvf.Text)
        If vf <= 0.5 Or vf > 1 Then
            TextBoxvf.ForeColor = Color.Red
            TextBoxvf.Focus()
            error_occured = True
        Else
            TextBoxvf.ForeColor = Color.Black
        End If

        Dim j As Single
        Dim lossat As Single

        ' In User mode the reactance j and lossat come straight from the boxes. Otherwise a cable
        ' record is built from the three loss boxes and must satisfy 0 < ml1 <= ml10 <= ml100 <=
        ' 30.
        If GroupBoxUser.Visible Then
            j = Val(TextBoxj.Text)
            lossat = Val(TextBoxlossat.Text)
            If lossat <= 0 Then
                TextBoxlossat.Text = "0"
                lossat = 0
            End If
        Else
            d1 = New fread.detcable
            d1.z = ZL
            d1.ml1 = Val(TextBox1Mhz.Text)
            d1.ml10 = Val(TextBox10Mhz.Text)
            d1.ml100 = Val(TextBox100Mhz.Text)
            d1.vf = vf

            If d1.ml1 = 0 Then TextBox1Mhz.Text = "0"
            If d1.ml10 = 0 Then TextBox10Mhz.Text = "0"
            If d1.ml100 = 0 Then TextBox100Mhz.Text = "0"

            If d1.ml1 <= 0 Then
                TextBox1Mhz.ForeColor = Color.Red
                TextBox1Mhz.Focus()
                error_occured = True
            Else
                TextBox1Mhz.ForeColor = Color.Black
            End If

            If d1.ml10 <= 0 Or d1.ml10 < d1.ml1 Then
                TextBox10Mhz.ForeColor = Color.Red
                TextBox10Mhz.Focus()
                error_occured = True
            Else
                TextBox10Mhz.ForeColor = Color.Black
            End If

            If d1.ml100 <= 0 Or d1.ml100 < d1.ml10 Or d1.ml100 > 30 Then
                TextBox100Mhz.ForeColor = Color.Red
                TextBox100Mhz.Focus()
                error_occured = True
            Else
                TextBox100Mhz.ForeColor = Color.Black
            End If

            ' Label10 is cleared when no real preset is selected. It shows "Cable" while every
            ' field still equals lastd, and "Cable *" once any of them has been edited.
            If ComboBox1.SelectedItem Is Nothing OrElse
                (ComboBox1.SelectedItem.ToString = "Load" Or
                ComboBox1.SelectedItem.ToString = "Save" Or
                ComboBox1.SelectedItem.ToString = "User") Then
                Label10.Text = ""
            ElseIf lastd.ml1 = d1.ml1 And lastd.ml10 = d1.ml10 And lastd.ml100 = d1.ml100 And
                   lastd.vf = d1.vf And lastd.z = d1.z Then
                Label10.Text = "Cable"
            Else
                Label10.Text = "Cable *"
            End If
        End If

        ' Stops before the button is disabled, so the load/input radio handler keeps working after
        ' bad input.
        If error_occured Then
            Media.SystemSounds.Exclamation.Play()
            Label15.Text = "Error input"
            Label15.Visible = True
            Exit Sub
        End If

        ' The disabled button also acts as a busy flag that RadioButtonload_CheckedChanged checks.
        ButtonCalc.Enabled = False

        If GroupBoxUser.Visible Then
            GroupBoxUser.Text = Math.Round(f, 2).ToString + "Mhz"

            ' A negative length makes the solver work back from the input impedance to the load.
            If RadioButtoninput.Checked Then llen = -llen 'neg for line input impedance

            ' The User solver takes the line as a complex impedance ZL + jj with a fixed loss. zin
            ' and totalloss are read back afterwards as its results.
            Zloadres = New solver(f, _
                                  (New complex.ccomplex(ZL, j)), vf, (New complex.ccomplex(r, x)), llen, lossat, _
                                  zin, totalloss)

            ' ZL and j are reused to hold the resulting resistance and reactance for the printout
            ' below.
            zl1 = zin
            ZL = zl1.Real
            j = zl1.Imaginary
            cableloss = Zloadres.loss

        Else
            ' In cable mode the solver is built from the record first. makRG(f) then has to run
            ' before ztc so the line is set for this frequency.
            Zloadres = New solver(d1)
        End If

        ' ccomplex.ierr is a shared error flag. It is checked once after solver construction and
        ' again after ztc.
        If complex.ccomplex.ierr Then
            TextBox8.AppendText("error" + vbCrLf)
            Media.SystemSounds.Exclamation.Play()
        Else
            If Not GroupBoxUser.Visible Then
                Zloadres.makRG(f)
                If RadioButtoninput.Checked Then llen = -llen 'neg for line input impedance
                zl1 = Zloadres.ztc(llen, (New complex.ccomplex(r, x)), totalloss)
                ZL = zl1.Real
                j = zl1.Imaginary
                cableloss = Zloadres.loss
            End If
            If complex.ccomplex.ierr Then
                TextBox8.AppendText("error" + vbCrLf)
            Else

                TextBox8.Clear()

                ' Magnitude of the result, for example R 30 and X 40 give 50 ohms.
                Dim zmag As Single = Sqrt(ZL * ZL + j * j) 'mag of z

                ' Load mode takes a load and reports input values; input mode reports the derived
                ' load.
                If RadioButtonload.Checked Then
                    TextBox8.AppendText("Rin " + Math.Round(ZL, 2).ToString + vbCrLf)
                    TextBox8.AppendText("Xin " + Math.Round(j, 2).ToString + vbCrLf)

                Else
                    TextBox8.AppendText("Rload " + Math.Round(ZL, 2).ToString + vbCrLf)
                    TextBox8.AppendText("Xload " + Math.Round(j, 2).ToString + vbCrLf)

                End If
                TextBox8.AppendText("Z " + Math.Round(zmag).ToString + " ohms" + vbCrLf)
                TextBox8.AppendText("Cable loss " + Math.Round(cableloss, 2).ToString + "dB" + vbCrLf)
                TextBox8.AppendText("total loss " + Math.Round(totalloss, 2).ToString + "dB" + vbCrLf)

            End If
        End If

        ButtonCalc.Enabled = True
        Label15.Visible = False
        ButtonCalc.Focus()
    End Sub

    ''' <summary>
    ''' Runs the preset loading only on the first Shown event. didread is set to True at the end
    ''' even when reading fails.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If didread = False Then

            Try
                ' If the cable file can't be read, the combo is hidden and control jumps past all
                ' the list setup.
                fread.rcables()
                'complete read
            Catch ex As Exception
                MessageBox.Show(
                                "Can't read lineZcables2.dat " & vbCrLf,
                                "Error Detected in file",
                                MessageBoxButtons.OK
                                )
                ComboBox1.Visible = False
                GoTo next_section
            End Try

            Dim error_in_file As String = ""
            Try
                ' The returned text is not used, and any exception from this read is ignored.
                error_in_file = fread.rdall("lineZlen.dat")
            Catch ex As Exception
            End Try

            Dim nel As Integer = fread.detcol.Count

            If nel > 0 Then
                ' Preset names equal to the command words are left out, and the three command
                ' entries are appended after the presets.
                For i As Integer = 0 To nel - 1
                    Dim t As String = fread.detcol(i).part.ToLower
                    If Not (t = "load" Or t = "save" Or t = "user") Then
                        ComboBox1.Items.Add(fread.detcol(i).part)
                    End If
                Next
                ComboBox1.Items.Add("User")
                ComboBox1.Items.Add("Load")
                ComboBox1.Items.Add("Save")
                ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                ' Setting SelectedIndex fires SelectedIndexChanged while didread is still False,
                ' so restoring lastsi does not save it again.
                If (My.Settings.lastsi >= 0) And (My.Settings.lastsi < nel) Then
                    ComboBox1.SelectedIndex = My.Settings.lastsi
                Else
                    ComboBox1.SelectedIndex = 0
                End If
            Else
                ComboBox1.Visible = False
            End If
        End If
next_section:
        ButtonCalc.Enabled = True
        ButtonCalc.Focus()
        didread = True
    End Sub

    Private Sub RadioButtonload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonload.CheckedChanged
        'was there an error
        If ButtonCalc.Enabled = False Then Exit Sub 'yes

        If RadioButtonload.Checked Then
            ButtonCalc.Text = "Calculate Zin"
            Label15.Text = "Type in Load Impedance"
        Else
            ButtonCalc.Text = "Calculate Zload"
            Label15.Text = "Type in input Impedance"
        End If
        Label15.Visible = True
    End Sub


    Private Sub Label1ftm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1ftm.Click
        ' The unit shown here decides how getlen treats a plain number. With "metres" shown, 10
        ' becomes about 32.81 feet.
        If Label1ftm.Text = "feet" Then
            Label1ftm.Text = "metres"
        Else
            Label1ftm.Text = "feet"
        End If
    End Sub

    ''' <summary>
    ''' Parses a length with an optional ' or f (feet) or m (metres) marker and returns feet. The
    ''' marker must not be first and only one kind may appear, otherwise the box shows "Error" and
    ''' -1 is returned. Text after the marker is dropped from the box, and the label is switched to
    ''' the marker's unit. For example "30m" leaves "30", sets the label to metres, and returns 30 /
    ''' 0.3048 = 98.43 feet.
    ''' </summary>
    Private Function getlen(ByRef tb As TextBox, ByRef lb As Label) As Single
        Dim it As String
        Dim apos, fpos, mpos As Integer
        Dim slen As Single

        it = tb.Text.Trim.ToLower
        ' An empty box returns 0, which the caller's range check rejects.
        If it = "" Then
            tb.Text = "0"
            Return 0.0F
        End If
        apos = it.IndexOf("'")
        fpos = it.IndexOf("f")
        mpos = it.IndexOf("m")

        If apos < 0 And fpos < 0 And mpos < 0 Then
            slen = Val(it)
            If slen > 0 Then GoTo get_fin
            GoTo end_error
        End If

        If apos > 0 And fpos < 0 And mpos < 0 Then
            tb.Text = Mid(it, 1, apos).Trim ' do not read any further than '
            slen = Val(tb.Text)
            If slen <= 0 Then GoTo end_error
            lb.Text = "feet"
            GoTo get_fin
        End If

        If apos < 0 And fpos > 0 And mpos < 0 Then
            tb.Text = Mid(it, 1, fpos).Trim
            slen = Val(tb.Text)
            If slen <= 0 Then GoTo end_error
            lb.Text = "feet"
            GoTo get_fin
        End If

        If apos < 0 And fpos < 0 And mpos > 0 Then
            tb.Text = Mid(it, 1, mpos).Trim
            slen = Val(tb.Text)
            If slen <= 0 Then GoTo end_error
            lb.Text = "metres"
            GoTo get_fin
        End If

end_error:
        tb.Text = "Error"
        Return -1.0F

get_fin:
        ' Plain numbers keep the label's current unit, so this conversion also covers them.
        If lb.Text = "metres" Then
            slen = slen / METRE3048  '1 foot = 0.3048 metres
        End If
        Return slen
    End Function

    ''' <summary>
    ''' The three command entries act as actions. "Load" copies saved values into the boxes and
    ''' "Save" stores the boxes in My.Settings, each for the fields of the mode that is showing.
    ''' "User" switches to the complex-impedance group. Any other entry is a preset copied into the
    ''' cable boxes.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim cb As ComboBox
        cb = CType(sender, ComboBox)
        Dim ix As Integer = cb.SelectedIndex
        If cb.Items(ix).ToString = "Load" Then
            TextBoxvf.Text = My.Settings.dVF
            TextBoxlineimp.Text = My.Settings.dz
            If GroupBoxUser.Visible Then
                TextBoxj.Text = My.Settings.jval
                TextBoxlossat.Text = My.Settings.lossat
            Else
                TextBox1Mhz.Text = My.Settings.d1
                TextBox10Mhz.Text = My.Settings.d10
                TextBox100Mhz.Text = My.Settings.d100
            End If
            Label10.Text = ""
            Exit Sub
        End If

        If cb.Items(ix).ToString = "Save" Then
            If GroupBoxUser.Visible Then
                My.Settings.jval = TextBoxj.Text
                My.Settings.lossat = TextBoxlossat.Text
            Else
                My.Settings.d1 = TextBox1Mhz.Text
                My.Settings.d10 = TextBox10Mhz.Text
                My.Settings.d100 = TextBox100Mhz.Text
            End If
            My.Settings.dVF = TextBoxvf.Text
            My.Settings.dz = TextBoxlineimp.Text
            My.Settings.Save()
            Exit Sub
        End If

        If cb.Items(ix).ToString = "User" Then
            GroupBoxMhz.Visible = False
            GroupBoxUser.Visible = True
            GroupBoxUser.Text = Val(TextBoxfr.Text).ToString + "Mhz"
            Label10.Text = ""
        Else
            Try
                ' Found by name, as presets named like a command entry are left out of the combo.
                Dim d As fread.detcable = fread.detcol.Find(Function(c) c.part = cb.Items(ix).ToString)
                ' Values are written with InvariantCulture so that Val, which always expects a
                ' period as the decimal point, reads them back unchanged.
                TextBox1Mhz.Text = d.ml1.ToString(CultureInfo.InvariantCulture)
                TextBox10Mhz.Text = d.ml10.ToString(CultureInfo.InvariantCulture)
                TextBox100Mhz.Text = d.ml100.ToString(CultureInfo.InvariantCulture)
                TextBoxvf.Text = d.vf.ToString(CultureInfo.InvariantCulture)
                TextBoxlineimp.Text = d.z.ToString(CultureInfo.InvariantCulture)
                Label10.Text = "Cable"
                ' The index is saved only for picks made after startup.
                If didread = True Then
                    My.Settings.lastsi = ix
                    My.Settings.Save()
                End If
                GroupBoxUser.Visible = False
                GroupBoxMhz.Visible = True
                lastd = d
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking the length box in cable mode opens Form_FDlen when more than two zlines are
    ''' loaded. The chosen entry's points then become the frequency box's context menu.
    ''' </summary>
    Private Sub TextBoxllen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxllen.MouseDown
        Dim dlg As DialogResult

        If GroupBoxUser.Visible Then Exit Sub
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        If fread.zlines.Count > 2 Then
            dlg = Form_FDlen.ShowDialog(Me)
            If dlg = Windows.Forms.DialogResult.OK Then
                ContextMenuStrip1.Items.Clear()
                Dim ae As fread.aentry = Form_FDlen.ae
                If IsNothing(ae) Then
                    TextBoxfr.ContextMenuStrip.Enabled = False
                    Exit Sub
                End If
                If ae.cnt < 1 Then
                    TextBoxfr.ContextMenuStrip.Enabled = False
                    Exit Sub
                End If

                ' Each item reads like "14.2Mhz   Z:50-13" for f 14.2, r 50.4 and x -12.6. CInt
                ' rounds the values, and the sign comes from the value itself or from an added
                ' "+".
                For i As Integer = 0 To ae.cnt
                    Dim z As fread.zline = ae.zlinez(i)
                    Dim s As String = Math.Round(z.f, 2).ToString + "Mhz   Z:" + CInt(z.r).ToString
                    If z.x < 0.0 Then
                        s = s + CInt(z.x).ToString
                    Else
                        s = s + "+" + CInt(z.x).ToString
                    End If
                    Dim toolStripItem As New ToolStripMenuItem(s)
                    ' The tag is offset by one so that a tag of 0 never matches an entry.
                    ' ItemClicked subtracts the one again.
                    toolStripItem.Tag = i + 1 ' (return value)
                    ContextMenuStrip1.Items.Add(toolStripItem)
                    TextBoxfr.ContextMenuStrip.Enabled = True
                Next
            Else
                TextBoxfr.ContextMenuStrip.Enabled = False
                ContextMenuStrip1.Items.Clear()
            End If
        End If
    End Sub

    Private Sub TextBoxvf_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxvf.MouseDown
        If GroupBoxUser.Visible Then Exit Sub
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        Form_VF.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Right-clicking the line impedance box opens Form_Bal. On OK its Z is copied rounded to one
    ''' decimal, and its vf only when positive.
    ''' </summary>
    Private Sub TextBoxlineimp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxlineimp.MouseDown
        Dim dlg As DialogResult

        If GroupBoxUser.Visible Then Exit Sub
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        dlg = Form_Bal.ShowDialog(Me)
        If dlg = Windows.Forms.DialogResult.OK Then
            TextBoxlineimp.Text = Math.Round(Form_Bal.Z, 1).ToString(CultureInfo.InvariantCulture)
            If Form_Bal.vf > 0 Then TextBoxvf.Text = Form_Bal.vf.ToString(CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked point's frequency, R and X into the boxes. It then switches to load mode
    ''' so the values are treated as a load. On any exception the menu is disabled.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Try
            With e
                Dim iret As Integer = CInt(.ClickedItem.Tag)
                If iret > 0 Then
                    iret = iret - 1
                    Dim ae As fread.aentry = Form_FDlen.ae
                    If Not IsNothing(ae) Then
                        If iret > ae.cnt Then Exit Sub
                        Dim z As fread.zline = ae.zlinez(iret)
                        TextBoxfr.Text = z.f.ToString(CultureInfo.InvariantCulture)
                        TextBoxr.Text = z.r.ToString(CultureInfo.InvariantCulture)
                        TextBoxX.Text = z.x.ToString(CultureInfo.InvariantCulture)
                        If GroupBoxUser.Visible Then
                            GroupBoxUser.Text = Val(TextBoxfr.Text).ToString + "Mhz"
                            Label10.Text = ""
                        End If
                        If RadioButtoninput.Checked Then RadioButtonload.Checked = True
                    Else
                        TextBoxfr.ContextMenuStrip.Enabled = False
                    End If
                End If
            End With
        Catch ex As Exception
            TextBoxfr.ContextMenuStrip.Enabled = False
        End Try
    End Sub

End Class

''' <summary>
''' Finds feeder lengths at which enough stored load impedances, seen through a lossy transmission
''' line, fall inside user-set limits. A pick from the context menu (filled from fread.zlines when
''' the form is shown) selects the entry set ae and enables Button1. Button1_Click validates every
''' input into the private fields, which listlengths then reads. listlengths steps the length from
''' minimum to maximum and lists each length where at least match entries pass.
''' </summary>
Public Class Form_FDlen
    Friend Shared ae As fread.aentry

    ''' <summary>
    ''' Filled by Button1_Click and read by listlengths; minlen and maxlen hold feet once getlen has
    ''' converted them.
    ''' </summary>
    Private rmin, rmax, xmin, xmax, zmin, zmax, dbmax, Z As Single
    Private minlen, maxlen, VF, l1, l10, l100 As Single
    ''' <summary>
    ''' The least number of passing entries a length needs to be listed.
    ''' </summary>
    Private match As Integer

    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object,
                ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Dim ft As String = e.ClickedItem.Text
        Dim icnt As Integer = fread.zlines.Count
        Dim exists As Boolean
        ' Linear search on the menu text; with duplicate texts the first entry wins.
        For k = 0 To icnt - 1
            Dim a = fread.zlines(k)
            If ft = a.l2 Then
                exists = True
                ae = a
                Exit For
            End If
        Next

        If exists Then
            Me.Text = ft
            ' Entries are indexed 0 to cnt, so 1 + cnt is how many there are.
            NumericUpDown1.Maximum = 1 + ae.cnt
            Labelmm.Text = "of " & (1 + ae.cnt).ToString
            GroupBox4.Visible = True
            GroupBox5.Visible = True
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        match = NumericUpDown1.Value
        Dim err As Boolean
        ' Asking for fewer than two passing entries is rejected.
        If match < 2 Then
            err = True
        End If
        ' Val gives 0 for text without a leading number. Losses must not fall as frequency rises:
        ' 0.2, 0.7, 2.2 passes, but 1 then 0.7 sets err.
        l1 = Val(TextBoxloss1.Text)
        l10 = Val(TextBoxloss10.Text)
        l100 = Val(TextBoxloss100.Text)
        If l10 < l1 Then
            err = True
        End If
        If l100 < l10 Then
            err = True
        End If
        ' Negative losses are clamped to 0 and still flagged; the zero is then written back so the
        ' box shows the value used.
        If l1 < 0 Then
            l1 = 0
            err = True
        End If
        If l10 < 0 Then
            l10 = 0
            err = True
        End If
        If l100 < 0 Then
            l100 = 0
            err = True
        End If
        If l1 = 0 Then
            TextBoxloss1.Text = "0"
        End If
        If l10 = 0 Then
            TextBoxloss10.Text = "0"
        End If
        If l100 = 0 Then
            TextBoxloss100.Text = "0"
        End If
        VF = Val(TextBoxvf.Text)
        If VF <= 0 Then TextBoxvf.Text = "0"
        If VF < 0.5 Or VF > 1.1 Then
            err = True
        End If
        ' Both calls share Label12, so a unit suffix typed in either box sets the unit; getlen
        ' returns -1 on bad text, which the 0.5 ft check below catches.
        minlen = getlen(TextBox1minlen, Label12)
        maxlen = getlen(TextBox1maxlen, Label12)
        If maxlen <= minlen Then
            err = True
        End If
        If minlen <= 0 Then
            TextBox1minlen.Text = "0"
        End If
        If maxlen <= 0 Then
            TextBox1maxlen.Text = "0"
        End If
        If (minlen < 0.5 OrElse maxlen > 1000) Or maxlen <= 0 Then
            err = True
        End If

        Z = Val(TextBoxlineZ.Text)
        If Z <= 0 Then TextBoxlineZ.Text = "0"
        If Z < 50 OrElse Z > 1000 Then
            err = True
        End If
        rmin = Val(TextBoxminR.Text)
        If rmin <= 0 Then
            TextBoxminR.Text = "0"
            err = True
        End If
        rmax = Val(TextBoxmaxR.Text)
        ' Only zero is caught here; a negative rmax fails the rmin >= rmax test because rmin must
        ' be positive.
        If rmax = 0 Then
            TextBoxmaxR.Text = "0"
            err = True
        End If
        If rmin >= rmax Then
            err = True
        End If
        ' Reactance limits may be zero or negative; only their order is checked.
        xmin = Val(TextBoxminX.Text)
        If xmin = 0 Then
            TextBoxminX.Text = "0"
        End If
        xmax = Val(TextBoxmaxX.Text)
        If xmax = 0 Then
            TextBoxmaxX.Text = "0"
        End If
        If xmin >= xmax Then
            err = True
        End If
        zmin = Val(TextBoxminZ.Text)
        If zmin <= 0 Then
            TextBoxminZ.Text = "0"
            err = True
        End If
        zmax = Val(TextBoxmaxZ.Text)
        If zmax = 0 Then
            TextBoxmaxZ.Text = "0"
            err = True
        End If
        If zmin >= zmax Then
            err = True
        End If
        dbmax = Val(TextBoxmaxdb.Text)
        If dbmax < 0 Then
            TextBoxmaxdb.Text = "0"
            err = True
        End If
        If dbmax > 10 Then
            err = True
        End If
        ' Any failed check beeps, shows Labelerr and skips the search.
        If err Then
            System.Media.SystemSounds.Exclamation.Play()
            Labelerr.Visible = True
            Return
        End If
        Labelerr.Visible = False
        listlengths(minlen, maxlen, Label12.Text)
    End Sub

    Sub listlengths(mmin As Single, mmax As Single, txt As String)
        Dim f1 As New Form_Text
        complex.ccomplex.ierr = False
        Dim f0, f2 As Single
        Dim found As Integer
        Dim count As Integer
        Dim d As Single
        Dim u As Single
        Dim output As String = ""
        Dim ftstep As Single = 0.5
        Dim metres As Boolean = False
        ' In metres mode the raw box values are read again so the steps are in metres. For
        ' example, 10 to 11 m gives a span of 1, so the step is 0.1 m.
        If txt = "metres" Then
            metres = True
            mmin = Val(TextBox1minlen.Text)
            mmax = Val(TextBox1maxlen.Text)
            ftstep = 0.2
            If mmax - mmin <= 2 Then ftstep = 0.1
        Else
            If mmax - mmin <= 2 Then ftstep = 0.25
        End If

        ' Catches -1 from getlen and any reversed range before any solving is done.
        If mmin >= mmax Or mmin <= 0 Or mmax <= 0 Then Labelerr.Visible = True : Return

        ' The line model is built once from the validated impedance, losses and velocity factor;
        ' ccomplex.ierr, cleared just above, reports failure.
        Dim l As New solver(New fread.detcable() With {.z = Z, .ml1 = l1, .ml10 = l10, .ml100 = l100, .vf = VF})
        If complex.ccomplex.ierr Then Labelerr.Visible = True : Return
        d = mmin : u = 0
        Dim t As Single
        Do While mmin + u * ftstep <= mmax
            ' Each length is computed from the step count rather than by repeated adding, so
            ' rounding errors do not pile up.
            d = mmin + u * ftstep
            Dim dmatch(12) As String
            count = 0
            f0 = d
            ' The transform always works in feet: 5 m becomes about 16.40 ft.
            If metres Then f0 = f0 / 0.3048
            For i = 0 To ae.cnt
                dmatch(i) = ""
                Dim b As fread.zline = ae.zlinez(i)
                f2 = b.f
                ' makRG gets this entry's f before ztc is called for the same entry; keep that
                ' order.
                l.makRG(f2)
                ' t is read afterwards as the loss in dB for this entry and length.
                Dim c As complex.ccomplex = l.ztc(f0, New complex.ccomplex(b.r, b.x), t)
                Dim rin As Single = c.Real, xin As Single = c.Imaginary
                Dim zx As Single = Math.Sqrt(rin * rin + xin * xin)
                ' Each checked skip button turns one limit off. An entry must pass every limit
                ' that is still on; Continue For leaves its dmatch line blank.
                If Not RbskipZ.Checked Then
                    If zx < zmin Then Continue For
                    If zx > zmax Then Continue For
                End If
                If Not RbSkipR.Checked Then
                    If rin < rmin Then Continue For
                    If rin > rmax Then Continue For
                End If
                If Not RbskipX.Checked Then
                    If xin < xmin Then Continue For
                    If xin > xmax Then Continue For
                End If
                If Not RBskipdb.Checked Then
                    ' Loss must be strictly below dbmax.
                    If t >= dbmax Then Continue For
                End If
                dmatch(i) = "  " & f2.ToString & ") Rin " & CInt(rin).ToString & " Xin " &
                    CInt(xin).ToString & " (" & CInt(zx).ToString & " ohms) loss=" & Math.Round(t, 2).ToString & "dB " & vbCrLf
                count += 1
            Next
            ' When the count reaches match, the length and the lines of its passing entries are
            ' added to the output.
            If count >= match Then
                Dim lentext As String = f0.ToString & " ft"
                If metres Then lentext = d.ToString & " m"
                output &= " " & count.ToString & " " & ae.l2 & ", feeder " & lentext & vbCrLf
                For i = 0 To 9
                    If dmatch(i) <> "" Then output &= dmatch(i)
                Next
                output &= vbCrLf
                found += 1
                ' The loop ends once found reaches 17, and the "max 16" note is then appended.
                If found > 16 Then Exit Do
            End If
            u += 1
            ' A solver error throws away partial results, so the message box below shows the
            ' "Error" caption.
            If complex.ccomplex.ierr Then output = "" : Exit Do
        Loop
        If output = "" Then
            Dim w As String = "Nothing"
            If complex.ccomplex.ierr Then w = "Error"
            MessageBox.Show("No results", w, MessageBoxButtons.OK)
        Else
            f1.TextBox1.Clear()
            f1.TextBox1.AppendText(ae.l2 & vbCrLf)
            f1.TextBox1.AppendText(Z.ToString & " ohm line ")
            Dim s As String = ""
            s &= VF.ToString & " " & l1.ToString & "(dB/100ft @1Mhz) " & l10.ToString & " (dB/100ft @10Mhz) " & l100.ToString & " (dB/100ft @100Mhz)" & vbCrLf
            f1.TextBox1.AppendText(s & vbCrLf)
            f1.TextBox1.AppendText(output)
            If found > 16 Then f1.TextBox1.AppendText("max 16 " & vbCrLf)
            f1.ShowDialog(Me)
        End If
    End Sub

    Private Function getlen(ByRef tb As TextBox, ByRef lb As Label) As Single
        Dim s As String = tb.Text.Trim.ToLower
        ' A length may carry a unit marker: ' or f means feet, m means metres. It counts only when
        ' it is the sole marker and not the first character; the number before it is written back
        ' to the box. "12 ft" returns 12 and sets "feet".
        If s = "" Then tb.Text = "0" : Return 0
        Dim apos As Integer = s.IndexOf("'")
        Dim fpos As Integer = s.IndexOf("f")
        Dim mpos As Integer = s.IndexOf("m")
        Dim mf As Single
        ' With no marker, the unit already shown on the label is used.
        If apos < 0 And fpos < 0 And mpos < 0 Then
            mf = Val(s)
            If mf <= 0 Then GoTo por
        ElseIf apos > 0 And fpos < 0 And mpos < 0 Then
            tb.Text = Mid(s, 1, apos).Trim
            mf = Val(tb.Text)
            If mf <= 0 Then GoTo por
            lb.Text = "feet"
        ElseIf apos < 0 And fpos > 0 And mpos < 0 Then
            tb.Text = Mid(s, 1, fpos).Trim
            mf = Val(tb.Text)
            If mf <= 0 Then GoTo por
            lb.Text = "feet"
        ElseIf apos < 0 And fpos < 0 And mpos > 0 Then
            tb.Text = Mid(s, 1, mpos).Trim
            mf = Val(tb.Text)
            If mf <= 0 Then GoTo por
            lb.Text = "metres"
        End If
' Text with mixed markers, or a marker at position 0, leaves mf at 0 and ends as "Error" with -1.
por:
        If mf <= 0 Then
            tb.Text = "Error" : Return -1
        End If
        ' Metres are converted to feet, so callers always receive feet.
        If lb.Text = "metres" Then mf = mf / 0.3048
        Return mf
    End Function

    ''' <summary>
    ''' Switches the unit used for lengths typed without a marker.
    ''' </summary>
    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        If Label12.Text = "feet" Then
            Label12.Text = "metres"
        Else
            Label12.Text = "feet"
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ContextMenuStrip1.Show(Button2, 25, 10)
    End Sub

    Private Sub Form_FDlen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The menu is filled only the first time the form is shown.
        If ContextMenuStrip1.Items.Count = 0 Then
            Dim icount As Integer = fread.zlines.Count
            For k = 0 To icount - 1
                Dim a = fread.zlines(k)
                ContextMenuStrip1.Items.Add(a.l2)
            Next
        End If
        ' Line parameters are copied from Form1 on every show, replacing any edits made here.
        TextBoxlineZ.Text = My.Forms.Form1.TextBoxlineimp.Text
        TextBoxloss1.Text = My.Forms.Form1.TextBox1Mhz.Text
        TextBoxloss10.Text = My.Forms.Form1.TextBox10Mhz.Text
        TextBoxloss100.Text = My.Forms.Form1.TextBox100Mhz.Text
        TextBoxvf.Text = My.Forms.Form1.TextBoxvf.Text
    End Sub
End Class

' Works out a transmission line's characteristic impedance, loss and velocity factor from open-
' and short-circuit impedance readings of one length of line, taken at a higher and a lower
' frequency. Each calculate button turns one reading set into results kept in the form's fields,
' then calls chk. chk shows the next step only when both sets are present and consistent.
' ButtonTry then lists candidate velocity factors for each frequency and keeps the one value both
' lists agree on, and ButtonSave writes the results to settings. The calculate buttons must
' therefore both run before Try and Save.
Option Strict On
Public Class Form_VF
#Region "CONSTANTS"
    ''' <summary>
    ''' Equals 20/ln(10) and converts a loss in nepers to decibels.
    ''' </summary>
    Const NEPER As Single = 8.685889
#End Region

    ''' <summary>
    ''' Results of the higher-frequency set, read later by chk, ButtonTry and ButtonSave. lp100ftH
    ''' is set to 0 on any failure, which keeps chk from showing GroupBox9.
    ''' </summary>
    Private lp100ftH As Single
    Private frh As Single
    Private yimagh As Single
    Private lngh As Single
    Private hreal As Single

    ''' <summary>
    ''' Lower-frequency counterparts of the fields above, with the same use of lp100ftL = 0 on
    ''' failure.
    ''' </summary>
    Private lp100ftL As Single
    Private frl As Single
    Private yimagl As Single
    Private lngl As Single
    Private lreal As Single


    Private Sub Buttonhi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonhi.Click
        Dim Zo, Zsc As ccomplex
        Dim Zo_r, Zo_x, Zsc_r, Zsc_x As Single
        Dim Zc, Ygam As ccomplex
        Dim YL As ccomplex
        LabelErr.Visible = False
        ccomplex.ierr = False
        frh = CSng(Val(TextBoxhfr.Text))
        ' Both sets read the same length box, so lngh and lngl differ only if it changed between
        ' clicks. getlen's 0 (empty) and -1 (bad) both fail the check below.
        lngh = getlen(TextBoxllft, Label2)
        If frh < 1 Or lngh < 5 Or frh > 5000 Then
            LabelErr.Visible = True
            lp100ftH = 0
            GroupBox9.Visible = False
            Exit Sub
        End If
        Zsc_r = CSng(Val(TextBoxhsr.Text))
        Zo_r = CSng(Val(TextBoxhor.Text))
        Zsc_x = CSng(Val(TextBoxhsx.Text))
        Zo_x = CSng(Val(TextBoxhox.Text))

        Zo = New ccomplex(Zo_r, Zo_x)
        Zsc = New ccomplex(Zsc_r, Zsc_x)
        ' Characteristic impedance is sqrt(Zo*Zsc).
        Zc = csqrt(Zo * Zsc)
        TextBoxhcr.Text = Zc.Real.ToString
        hreal = Zc.Real
        TextBoxhcx.Text = Zc.Imaginary.ToString
        Ygam = csqrt(Zsc / Zo)
        ' atanh(sqrt(Zsc/Zo)) is the propagation constant times the length. The real part is the
        ' loss in nepers, and the imaginary part is the phase, known only up to whole multiples of
        ' pi.
        YL = atanh(Ygam)
        If ccomplex.ierr Then
            TextBoxylH.Text = "Error"
            lp100ftH = 0
            GroupBox9.Visible = False
            Exit Sub
        End If
        TextBoxylH.Text = YL.ToString
        yimagh = YL.Imaginary
        ' Example: 0.05 nepers over 50 ft gives 100/50 * 0.05 * 8.685889 = 0.87 dB per 100 ft.
        lp100ftH = 100 / lngh * YL.Real * NEPER
        Labelhf.Text = Math.Round(frh, 2).ToString + "Mhz"
        Label1lossh.Text = Math.Round(lp100ftH, 2).ToString + "dB /100ft"
        chk()
    End Sub
    ''' <summary>
    ''' Mirrors Buttonhi_Click for the lower-frequency boxes and fields.
    ''' </summary>
    Private Sub Buttonlo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonlo.Click
        Dim Zo, Zsc As ccomplex
        Dim Zo_r, Zo_x, Zsc_r, Zsc_x As Single
        Dim Zc, Ygam As ccomplex
        Dim YL As ccomplex
        LabelErr.Visible = False
        ccomplex.ierr = False
        frl = CSng(Val(TextBoxlfr.Text))
        lngl = getlen(TextBoxllft, Label2)
        If frl < 1 Or lngl < 5 Or frl > 5000 Then
            lp100ftL = 0
            LabelErr.Visible = True
            GroupBox9.Visible = False
            Exit Sub
        End If
        Zsc_r = CSng(Val(TextBoxlsr.Text))
        Zo_r = CSng(Val(TextBoxlor.Text))
        Zsc_x = CSng(Val(TextBoxlsx.Text))
        Zo_x = CSng(Val(TextBoxlox.Text))

        Zo = New ccomplex(Zo_r, Zo_x)
        Zsc = New ccomplex(Zsc_r, Zsc_x)
        Zc = csqrt(Zo * Zsc)
        TextBoxlcr.Text = Zc.Real.ToString
        lreal = Zc.Real
        TextBoxlcx.Text = Zc.Imaginary.ToString
        Ygam = csqrt(Zsc / Zo)
        YL = atanh(Ygam)
        If ccomplex.ierr Then
            TextBoxylL.Text = "Error"
            lp100ftL = 0
            GroupBox9.Visible = False
            Exit Sub
        End If
        TextBoxylL.Text = YL.ToString
        yimagl = YL.Imaginary
        lp100ftL = 100 / lngl * YL.Real * NEPER
        Labellf.Text = Math.Round(frl, 2).ToString + "Mhz"
        Labellossl.Text = Math.Round(lp100ftL, 2).ToString + "dB /100ft"
        chk()
    End Sub
    ''' <summary>
    ''' Hides GroupBox9, and with it ButtonTry, unless both sets are usable: lower frequency at most
    ''' 0.75 of the higher, real impedances within 20% of each other, equal lengths, and more loss
    ''' at the higher frequency.
    ''' </summary>
    Sub chk()
        If frh < 1 Or frl < 1 Then GoTo bye
        If hreal <= 0 Then GoTo bye
        If lreal <= 0 Then GoTo bye

        If lp100ftH <= 0 OrElse lp100ftL <= 0 Then
            GroupBox9.Visible = False
            Exit Sub
        End If
        ' Example: with frh = 10 MHz, frl = 7.5 passes and frl = 8 is rejected.
        If frl / frh > 0.75 Then
            GroupBox9.Visible = False
            Exit Sub
        End If
        If lreal / hreal > 1.2 Then
            GroupBox9.Visible = False
            Exit Sub
        End If
        If hreal / lreal > 1.2 Then
            GroupBox9.Visible = False
            Exit Sub
        End If


        If ccomplex.ierr = False AndAlso lp100ftH > 0 AndAlso lp100ftL > 0 AndAlso lp100ftH > lp100ftL AndAlso lngh = lngl Then
            Dim ratio, aexp, a, b As Single
            ratio = lp100ftH / lp100ftL
            aexp = CSng(Math.Log(ratio) / Math.Log(frh / frl))
            a = CSng(lp100ftH / (frh ^ aexp))
            b = CSng(lp100ftL / (frl ^ aexp))
            GroupBox9.Visible = True
            ButtonTry.Visible = True
        Else
            GroupBox9.Visible = False
        End If
        Exit Sub
bye:
        GroupBox9.Visible = False
    End Sub

    ''' <summary>
    ''' Each integer n added to the measured phase gives a candidate velocity factor, and each
    ''' frequency gets its own list. The true value should appear in both lists, so a near match
    ''' between them selects it.
    ''' </summary>
    Private Sub ButtonTry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTry.Click
        Dim i, j, nh As Integer
        Dim nth, ntl As Integer
        Dim n As Integer
        Dim nf As Single
        Dim lamb, lamb1, lamb2, vfx, z, z1, z2 As Single

        TextBox1.Clear()
        TextBox1.AppendText(Math.Round(frh, 2).ToString + "Mhz:" + vbCrLf)
        ' Example: frh = 10 and lngh = 100 give lamb = 49.18, lamb1 = 4.07 and lamb2 = 2.14, so n
        ' runs from 2 to 4 and yields three candidates.
        lamb = CSng(491.785 / frh)
        lamb1 = CSng(lngh / 0.5 / lamb)
        lamb2 = CSng(lngh / 0.95 / lamb)
        Dim MHList1 As List(Of Single) = New List(Of Single)
        For n = CInt(Int(lamb2)) To CInt(Int(lamb1))

            ' Adds n half-turns of phase to the atanh result, since that result is known only
            ' modulo pi.
            z = CSng(yimagh + n * Math.PI)
            z1 = CSng(Math.PI * 2 * frh / (983.5710564304 * z / lngh))
            MHList1.Add(z1)
            TextBox1.AppendText(n.ToString + ") " + Math.Round(z1, 4).ToString + vbCrLf)
        Next

        TextBox1.AppendText(Math.Round(frl, 2).ToString + "Mhz:" + vbCrLf)
        lamb = CSng(491.785 / frl)
        lamb1 = CSng(lngl / 0.5 / lamb)
        lamb2 = CSng(lngl / 0.95 / lamb)
        Dim MHList2 As List(Of Single) = New List(Of Single)
        ' nf is a Single, but Int returns whole numbers, so it steps the same way as n above.
        For nf = Int(lamb2) To Int(lamb1)
            z = CSng(yimagl + nf * Math.PI)
            ' Divides by lngh, which equals lngl whenever chk enabled this button.
            z1 = CSng(Math.PI * 2 * frl / (983.5710564304 * z / lngh))
            MHList2.Add(z1)
            TextBox1.AppendText(nf.ToString + ") " + Math.Round(z1, 4).ToString + vbCrLf)
        Next

        nth = MHList1.Count - 1
        ntl = MHList2.Count - 1
        If nth < 0 Or ntl < 0 Then
            GroupBoxSave.Visible = False : Exit Sub
        End If

        ' Counts candidate pairs within 0.02 of each other and keeps the geometric mean of the
        ' last pair found.
        For i = 0 To ntl
            z2 = MHList2(i)
            For j = 0 To nth
                If Math.Abs(MHList1(j) - z2) < 0.02 Then
                    nh += 1
                    vfx = CSng(Math.Sqrt(MHList1(j) * z2))
                End If
            Next
        Next
        ' Only a single match is accepted. No match or several matches clear the result and hide
        ' the save group.
        If nh = 1 Then
            TextBox2vf.Text = vfx.ToString(CultureInfo.InvariantCulture)
            GroupBoxSave.Visible = True
            Exit Sub
        End If
        If nh = 0 Then
            TextBox1.AppendText("Doesn't compute" + vbCrLf)
        End If

        If nh > 1 Then
            TextBox1.AppendText("Which one?" + vbCrLf)
        End If

        TextBox2vf.Text = ""
        GroupBoxSave.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Clears the candidate listing when the pointer enters either group.
    ''' </summary>
    Private Sub GroupBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.MouseEnter, GroupBox5.MouseEnter
        TextBox1.Clear()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim zs As Single
        ' The saved impedance is the geometric mean of the two calculated real parts. Both values
        ' are saved with a "." decimal point, which is what Val reads back.
        zs = hreal * lreal
        My.Settings.dz = Math.Sqrt(zs).ToString(CultureInfo.InvariantCulture)
        My.Settings.dVF = Val(TextBox2vf.Text).ToString(CultureInfo.InvariantCulture)
    End Sub


    Private Sub Form_VF_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextBox1.Clear()
        TextBox2vf.Text = ""
        GroupBoxSave.Visible = False
        GroupBox9.Visible = False
    End Sub
    ''' <summary>
    ''' Reads a length and returns it in feet, or 0 for an empty box and -1 for bad input. A
    ''' trailing ' or f marks feet and an m marks metres; the box is rewritten without the unit and
    ''' Label2 is updated. Example: "10 m" becomes "10" and is returned as 32.81.
    ''' </summary>
    Private Function getlen(ByRef tb As TextBox, ByRef lb As Label) As Single
        Dim apos, fpos, mpos As Integer
        Dim str As String
        Dim ss As Single
        str = tb.Text.Trim.ToLower
        If str = "" Then
            tb.Text = "0"
            Return 0
        End If
        apos = str.IndexOf("'")
        fpos = str.IndexOf("f")
        mpos = str.IndexOf("m")
        ' With no unit character, the unit already shown on the label decides whether to convert.
        If apos < 0 And fpos < 0 And mpos < 0 Then
            ss = CSng(Val(str))
            If ss > 0 Then GoTo bye
            GoTo bad
        End If
        ' The unit character must come after at least one character. A unit at the start, or any
        ' mix of unit characters, falls through to bad.
        If apos > 0 And fpos < 0 And mpos < 0 Then
            tb.Text = Mid(str, 1, apos).Trim
            ss = CSng(Val(tb.Text))
            If ss > 0 Then lb.Text = "feet" : GoTo bye
            GoTo bad
        End If
        If apos < 0 And fpos > 0 And mpos < 0 Then
            tb.Text = Mid(str, 1, fpos).Trim
            ss = CSng(Val(tb.Text))
            If ss > 0 Then lb.Text = "feet" : GoTo bye
            GoTo bad
        End If
        If apos < 0 And fpos < 0 And mpos > 0 Then
            tb.Text = Mid(str, 1, mpos).Trim
            ss = CSng(Val(tb.Text))
            If ss > 0 Then lb.Text = "metres" : GoTo bye
            GoTo bad
        End If
bad:
        tb.Text = "Error"
        Return -1
bye:
        If lb.Text = "metres" Then ss = CSng(ss / 0.3048)
        Return ss
    End Function

    ''' <summary>
    ''' Toggles the unit that getlen assumes for lengths typed without a unit character.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        If Label2.Text = "feet" Then
            Label2.Text = "metres"
        Else
            Label2.Text = "feet"
        End If
    End Sub
End Class

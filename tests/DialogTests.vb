''' <summary>
''' The three dialogs, opened by right clicks on the main window's boxes.
''' </summary>
Public Class DialogTests
    Inherits WindowTest

    <Fact>
    Sub VfDialogMeasuresLossAndVf_AndItsSaveReachesTheMainWindowThroughLoad()
        ' These are filled inside the timer callback, while the dialog is still up, and are
        ' checked only after RightClick returns once the dialog has closed.
        Dim lossHigh, lossLow As String
        ' WhenOpen must come before RightClick, because the right click opens the dialog modally
        ' and blocks until it closes; the queued clicks then run inside that modal loop.
        WhenOpen(Sub()
                     Dim v = My.Forms.Form_VF
                     v.Buttonhi.PerformClick()
                     v.Buttonlo.PerformClick()
                     lossHigh = v.Label1lossh.Text
                     lossLow = v.Labellossl.Text
                     v.ButtonTry.PerformClick()
                     v.ButtonSave.PerformClick()
                     ' The last click must end the dialog, or RightClick would never return and
                     ' the test would hang.
                     v.Button1.PerformClick()
                 End Sub)
        RightClick(f.TextBoxvf)
        Assert.Equal("2.84dB /100ft", lossHigh)
        Assert.Equal("1.54dB /100ft", lossLow)
        ' The settings hold strings, so Val turns them into numbers before the comparison to 4 and
        ' 2 decimals.
        Assert.Equal(0.6511, Val(My.Settings.dVF), 4)
        Assert.Equal(51.71, Val(My.Settings.dz), 2)

        ' Choosing Load copies the saved settings into the boxes, which shows that the dialog's
        ' Save reaches the main window only through My.Settings.
        f.ComboBox1.SelectedItem = "Load"
        Assert.Equal(My.Settings.dVF, f.TextBoxvf.Text)
        Assert.Equal(My.Settings.dz, f.TextBoxlineimp.Text)
    End Sub

    <Fact>
    Sub FeederDialogListsLengthsForAnAntenna_ThenItsPointsFillFreqRAndX()
        f.ComboBox1.SelectedItem = "600 ohm open wire"
        ' With input checked, picking a point below has to switch the window to load, as the later
        ' assertion checks.
        f.RadioButtoninput.Checked = True
        ' The no-op setUp gives the listing for the dialog's default boxes, which includes a 10.4
        ' m feeder.
        Dim listing = FeederListing(f, Sub(d) Return)
        Assert.StartsWith("# 2x20m doublet" & vbCrLf & "600 ohm line 0.95 ", listing)
        Assert.Contains(" 4 # 2x20m doublet, feeder 10.4 m" & vbCrLf & "  3.6) Rin 156 Xin 661 (679 ohms) loss=0.08dB", listing)
        Assert.EndsWith("max 16 " & vbCrLf, listing)

        ' A null EditMenu means no built-in edit menu sits in front of the box's own
        ' ContextMenuStrip, so the point menu is the one a user sees.
        Assert.Null(EditMenu(f.TextBoxfr))
        Dim points = f.TextBoxfr.ContextMenuStrip.Items
        Assert.Equal(fread.zlines(0).cnt + 1, points.Count)
        ' Each item shows the frequency and then R and X joined by their sign, so picking "95-310"
        ' must split into 95 and -310.
        Assert.Equal("10.1Mhz   Z:95-310", points(2).Text)
        Pick(points(2))
        Assert.Equal({"10.1", "95", "-310"}, {f.TextBoxfr.Text, f.TextBoxr.Text, f.TextBoxX.Text})
        Assert.True(f.RadioButtonload.Checked)

        ' A maximum length of 10.3 is below the 10.4 m feeder, so that entry has to disappear from
        ' the listing.
        listing = FeederListing(f, Sub(d) d.TextBox1maxlen.Text = "10.3")
        Assert.Contains(", feeder 10.3 m", listing)
        Assert.DoesNotContain(", feeder 10.4 m", listing)
    End Sub

    <Fact>
    Sub InACommaLocaleNumbersPutIntoBoxesReadBackWhole()
        Dim was = Threading.Thread.CurrentThread.CurrentCulture
        ' German culture writes decimals with a comma, while Val reads only a period, so a box
        ' written as "0,97" would read back as 0; each step below checks that the value survives
        ' whole.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            f.ComboBox1.SelectedIndex = 2
            f.ButtonCalc.PerformClick()
            Assert.StartsWith("Rin ", f.TextBox8.Text)

            WhenOpen(Sub()
                         My.Forms.Form_Bal.Button1.PerformClick()
                         My.Forms.Form_Bal.Button2.PerformClick()
                     End Sub)
            RightClick(f.TextBoxlineimp)
            ' The period shows the value was written culture-independently, so Val reads 0.97 and
            ' not 0.
            Assert.Equal("0.97", f.TextBoxvf.Text)

            WhenOpen(Sub()
                         Dim v = My.Forms.Form_VF
                         v.Buttonhi.PerformClick()
                         v.Buttonlo.PerformClick()
                         v.ButtonTry.PerformClick()
                         v.ButtonSave.PerformClick()
                         v.Button1.PerformClick()
                     End Sub)
            RightClick(f.TextBoxvf)
            Assert.Equal(0.6511, Val(My.Settings.dVF), 4)
            Assert.Equal(51.71, Val(My.Settings.dz), 2)

            WhenOpen(Sub()
                         Pick(My.Forms.Form_FDlen.ContextMenuStrip1.Items(0))
                         My.Forms.Form_FDlen.Button3.PerformClick()
                     End Sub)
            RightClick(f.TextBoxllen)
            ' 10.1 coming back complete shows that the point's frequency was not cut to 10 at the
            ' decimal separator.
            Pick(f.TextBoxfr.ContextMenuStrip.Items(2))
            Assert.Equal("10.1", f.TextBoxfr.Text)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = was
        End Try
    End Sub

    <Fact>
    Sub FeederDialogWithCriteriaNothingMeetsListsNothing()
        Dim shown As String()
        WhenOpen(Sub()
                     Dim d = My.Forms.Form_FDlen
                     Pick(d.ContextMenuStrip1.Items(1))
                     ' A maximum loss of 0 dB is a limit that no feeder meets, so Go has nothing
                     ' to list.
                     d.TextBoxmaxdb.Text = "0"
                     ' This is queued before Button1 so that it fires in the form Go opens;
                     ' closing that form lets Button1's click return, so Button3 can run.
                     WhenOpen(Sub()
                                  ' Open forms are listed in the order they were opened: main
                                  ' window, feeder dialog, then whatever Go showed.
                                  shown = Application.OpenForms.Cast(Of Form).Select(Function(o) o.Text).ToArray()
                                  Application.OpenForms(shown.Length - 1).Close()
                              End Sub)
                     d.Button1.PerformClick()
                     d.Button3.PerformClick()
                 End Sub)
        RightClick(f.TextBoxllen)
        Assert.Equal({"lineZcalc 2.00", "# 2x10m dipole, 40m", "Nothing"}, shown)
    End Sub

    <Fact>
    Sub BalancedPairDialogOkBringsZAndVf_WithVfOffOnlyZ_CancelNothing()
        ' The helper runs setUp, then Button1, and then either Button2 (OK) or Button3 (Cancel),
        ' before it opens the dialog from the impedance box.
        Dim pair As Action(Of Action(Of Form_Bal), Boolean) =
            Sub(setUp, ok)
                WhenOpen(Sub()
                             Dim b = My.Forms.Form_Bal
                             setUp(b)
                             b.Button1.PerformClick()
                             If ok Then b.Button2.PerformClick() Else b.Button3.PerformClick()
                         End Sub)
                RightClick(f.TextBoxlineimp)
            End Sub
        pair(Sub(b) Return, True)
        ' With its defaults untouched, OK sends back both the impedance and the velocity factor.
        Assert.Equal({"588", "0.97"}, {f.TextBoxlineimp.Text, f.TextBoxvf.Text})

        Dim wire As String
        ' The VF is set beforehand so that the test can show it stays unchanged when CheckBox1 is
        ' off.
        f.TextBoxvf.Text = "0.66"
        pair(Sub(b)
                 Assert.Null(EditMenu(b.TextBoxwd))
                 ' Picking a wire gauge fills the diameter box, here with 2.03 for SWG14.
                 Pick(b.ContextMenuStrip1.Items("SWG14"))
                 wire = b.TextBoxwd.Text
                 b.CheckBox1.Checked = False
             End Sub, True)
        Assert.Equal("2.03", wire)
        Assert.Equal("552.3", f.TextBoxlineimp.Text)
        Assert.Equal("0.66", f.TextBoxvf.Text)

        ' Cancel must leave the 552.3 and 0.66 from the previous round, even with the VF box
        ' checked.
        pair(Sub(b) b.CheckBox1.Checked = True, False)
        Assert.Equal({"552.3", "0.66"}, {f.TextBoxlineimp.Text, f.TextBoxvf.Text})
    End Sub
End Class

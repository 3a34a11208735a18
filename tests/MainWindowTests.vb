''' <summary>
''' The main window's jobs, run on the shipped data files as the program starts them.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Sub StartListsThePresetsThenUserLoadSave_AndAPresetFillsTheLine()
        ' detcol is filled from the shipped cable file when the window starts, one entry for each
        ' of the 11 presets.
        Dim names = fread.detcol.Select(Function(d) d.part).ToList()
        Assert.Equal(11, names.Count)
        ' The combo lists the presets in file order and then the three fixed entries.
        Assert.Equal(names.Concat({"User", "Load", "Save"}), f.ComboBox1.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.Equal("RG-58C/U", f.ComboBox1.SelectedItem)

        ' Index 2 is a preset, and choosing it fills its impedance, VF and the losses at 1, 10 and
        ' 100 MHz.
        f.ComboBox1.SelectedIndex = 2
        Assert.Equal({"50", "0.66", "0.16", "0.6", "2.1"}, {f.TextBoxlineimp.Text, f.TextBoxvf.Text, f.TextBox1Mhz.Text, f.TextBox10Mhz.Text, f.TextBox100Mhz.Text})
        Assert.Equal("Cable", f.Label10.Text)
    End Sub

    <Fact>
    Sub CalculateZinThroughAPreset_ThenZloadFromThatInputGivesTheLoadBack()
        f.ButtonCalc.PerformClick()
        ' These are the outputs for the startup defaults; the round trip below depends on them.
        Assert.Equal({"Rin 81.5", "Xin 10.82", "Z 82 ohms", "Cable loss 1.68dB", "total loss 2.01dB"}, f.TextBox8.Lines.Take(5))

        ' Switching to input relabels the button and the prompt, and the next Calculate solves for
        ' the load.
        f.RadioButtoninput.Checked = True
        Assert.Equal("Calculate Zload", f.ButtonCalc.Text)
        Assert.Equal("Type in input Impedance", f.Label15.Text)
        ' Feeding the computed Rin and Xin back in must return the 25 + j10 load to within
        ' rounding, which shows the two directions invert each other.
        f.TextBoxr.Text = "81.5"
        f.TextBoxX.Text = "10.82"
        f.ButtonCalc.PerformClick()
        Assert.Equal(25, Result(f, "Rload"), 0)
        Assert.Equal(10, Result(f, "Xload"), 0)
        ' The line and its length are unchanged, so the cable loss matches the forward run.
        Assert.Equal("Cable loss 1.68dB", f.TextBox8.Lines(3))
    End Sub

    <Fact>
    Sub UserLineTakesItsLossAndJFromTheirBoxes()
        ' For the User entry the loss is typed at the 14 MHz shown in the group title, not taken
        ' from a preset.
        f.ComboBox1.SelectedItem = "User"
        Assert.True(f.GroupBoxUser.Visible)
        Assert.Equal("14Mhz", f.GroupBoxUser.Text)
        f.TextBoxlineimp.Text = "50"
        f.TextBoxj.Text = "0"
        f.TextBoxlossat.Text = "1.8"
        f.TextBoxr.Text = "50"
        f.TextBoxX.Text = "0"
        f.ButtonCalc.PerformClick()
        ' A load equal to the line's own impedance is seen unchanged at the input.
        Assert.Equal({"Rin 50", "Xin 0", "Z 50 ohms", "Cable loss 1.8dB"}, f.TextBox8.Lines.Take(4))

        ' A negative loss is clamped to 0, and the 0 is written back into the box.
        f.TextBoxlossat.Text = "-1"
        f.ButtonCalc.PerformClick()
        Assert.Equal("0", f.TextBoxlossat.Text)
        Assert.Equal("Cable loss 0dB", f.TextBox8.Lines(3))
    End Sub

    <Fact>
    Sub ABadFieldTurnsRedAndNothingIsCalculated()
        ' Each bad box is marked red and good ones stay black; output stays empty and the button
        ' stays usable.
        f.TextBoxfr.Text = ""
        f.TextBox100Mhz.Text = "1"
        f.ButtonCalc.PerformClick()
        Assert.Equal(Color.Red, f.TextBoxfr.ForeColor)
        Assert.Equal(Color.Red, f.TextBox100Mhz.ForeColor)
        Assert.Equal(Color.Black, f.TextBoxvf.ForeColor)
        Assert.Equal("Error input", f.Label15.Text)
        Assert.Equal("", f.TextBox8.Text)
        Assert.True(f.ButtonCalc.Enabled)
    End Sub

    <Fact>
    Sub LengthMarkersAndTheUnitLabelAgreeThat30Point48MetresAre100Feet()
        ' A trailing apostrophe marks feet: it is stripped from the box and the unit label
        ' switches to feet.
        f.TextBoxllen.Text = "100'"
        f.ButtonCalc.PerformClick()
        Assert.Equal({"100", "feet"}, {f.TextBoxllen.Text, f.Label1ftm.Text})
        Dim feet = f.TextBox8.Text

        ' 30.48 m is exactly 100 × 0.3048 m, so the output has to equal the 100 ft result.
        f.TextBoxllen.Text = "30.48 m"
        f.ButtonCalc.PerformClick()
        Assert.Equal({"30.48", "metres"}, {f.TextBoxllen.Text, f.Label1ftm.Text})
        Assert.Equal(feet, f.TextBox8.Text)

        ' Clicking the label flips the unit back to feet, so a bare 100 then means feet.
        Click(f.Label1ftm)
        f.TextBoxllen.Text = "100"
        f.ButtonCalc.PerformClick()
        Assert.Equal("feet", f.Label1ftm.Text)
        Assert.Equal(feet, f.TextBox8.Text)

        ' A length that does not parse is replaced by "Error" in red.
        f.TextBoxllen.Text = "100f m"
        f.ButtonCalc.PerformClick()
        Assert.Equal("Error", f.TextBoxllen.Text)
        Assert.Equal(Color.Red, f.TextBoxllen.ForeColor)
    End Sub

    <Fact>
    Sub SaveThenLoadBringsTheDefaultsBack()
        f.TextBoxlineimp.Text = "75"
        f.TextBoxvf.Text = "0.8"
        f.TextBox1Mhz.Text = "0.5"
        ' Choosing Save stores the boxes into My.Settings, so dz becomes "75".
        f.ComboBox1.SelectedItem = "Save"
        Assert.Equal("75", My.Settings.dz)

        ' Preset 0 overwrites the boxes, which makes the later Load visible.
        f.ComboBox1.SelectedIndex = 0
        Assert.Equal("50", f.TextBoxlineimp.Text)
        f.ComboBox1.SelectedItem = "Load"
        Assert.Equal({"75", "0.8", "0.5"}, {f.TextBoxlineimp.Text, f.TextBoxvf.Text, f.TextBox1Mhz.Text})
        ' After Load, the label that reads "Cable" for a preset is left blank.
        Assert.Equal("", f.Label10.Text)
    End Sub
End Class

Public Class Form_Bal
  Const u0 As Single = 1.2566 * 10 ^ -6 'permeability of free space
  Const ur As Single = 0.999999 'relative permeability of metals
  Const e0 As Single = 8.854 * 10 ^ -12 ' permittivity of free space
  Const sigma As Single = 5.8 * 10 ^ 7 'conductivity of metals(copper at least)
  Dim wdat() As String = {"SWG10", "3.25", "SWG12", "2.64", "SWG14", "2.03", "SWG16", "1.63", "SWG18", "1.2", "AWG10", "2.57", "AWG12", "2.03", "AWG14", "1.63", "AWG16", "1.29", "AWG18", "1.02"}
  Friend Shared Z As Single ' Characteristic impedence
  Friend Shared vf As Single 'relative velocity of propagation
  Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
    ' wdat holds name/diameter pairs, so it steps by 2 and stops at Length-2. A menu item's Name,
    ' not its Text, must match a name entry, or the box is left unchanged.
    For n = 0 To Me.wdat.Length - 2 Step 2
      If Me.wdat(n) = e.ClickedItem.Name Then Me.TextBoxwd.Text = Me.wdat(n + 1) : Exit For
    Next
  End Sub
  Private Sub ContextMenuStrip1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.MouseLeave
    Me.ContextMenuStrip1.Close()
  End Sub
  Friend Function acosh(ByVal a As Single) As Single 'hyperbolic inverse cosine
    ' Only defined for a >= 1; smaller values give NaN.
    Return Math.Log(a + Math.Sqrt(a * a - 1))
  End Function
  Private Sub Form_Bal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    Z = 0 'flag routine for form being used in balanced mode(or next time use a real variable)
    If TextBoxvf.Text = "" Then Me.TextBoxvf.Text = "0.97" 'used to set sensible default if changing to balanced mode
  End Sub
  ''' <summary>
  ''' Greys out whichever boxes the chosen impedance formula doesn't use.
  ''' </summary>
  Private Sub CheckBox1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckStateChanged
    If CheckBox1.Checked Then
      TextBoxcpul.BackColor = Color.LightGray
      TextBoxipul.BackColor = Color.LightGray
      TextBoxvf.BackColor = TextBoxci.BackColor
    Else
      TextBoxcpul.BackColor = TextBoxci.BackColor
      TextBoxipul.BackColor = TextBoxci.BackColor
      TextBoxvf.BackColor = Color.LightGray
    End If
    TextBoxvf.Enabled = CheckBox1.Checked
  End Sub
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim b As Single, c0 As Single
    Dim d As Single = Val(TextBoxc2c.Text), r As Single = Val(TextBoxwd.Text)
    ' Val gives 0 for text that isn't a number, which fails the lower limits. Keeping d >= 3r
    ' holds acosh's argument at 3 or more.
    If d >= r * 3 And r >= 0.5 And r <= 25 And d >= 10 And d <= 500 Then
      Labelerr.Visible = False

      'Not intrested in steel wire(single cond) or multi cond. And distance between seperate(open wire) as opposed to distance between centers(CATV) but only r and d required to calculate c0
      'IEEE web page
      c0 = u0 / Math.PI * acosh(d / r)

      Me.TextBoxipul.Text = Math.Round(10 ^ 6 * c0, 2).ToString

      b = e0 * Math.PI / acosh(d / r) 'in F/m  (industrial formulary)

      TextBoxcpul.Text = Math.Round(10 ^ 12 * b, 2).ToString

      vf = Val(TextBoxvf.Text)
      ' An out-of-range vf unticks the box, so the L/C formula below is used and vf comes back as
      ' 0.
      If vf < 0.5 Or vf > 1.1 Then CheckBox1.Checked = False 'ensure reasonable leveles and flags truncation.
      If CheckBox1.Checked Then
        ' Equals 120 * vf * acosh(d/r). With the defaults, 101.6/1.3 = 78.2 and acosh = 5.05, so Z
        ' = 120 * 0.97 * 5.05, about 588 ohms.
        Z = 120 / (1 / vf) * acosh(d / r)
      Else
        Z = Math.Sqrt(c0 / b) 'dwight p119. same as starform from c0 & l0 assuming losses negligible
        vf = 0
      End If
      Me.TextBoxci.Text = Math.Round(Z, 1).ToString
      Me.Button2.Enabled = True ' makes Ok enabled
    Else
      Me.Labelerr.Visible = True
      Me.Button2.Enabled = False ' disables OK
      System.Media.SystemSounds.Exclamation.Play()
    End If
  End Sub
End Class

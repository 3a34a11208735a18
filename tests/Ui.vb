<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: the main window as the program starts it, right
''' clicks, label clicks and the modal dialogs they open.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Opens a fresh main window from the shipped data files, with the default settings.
    ''' </summary>
    Function OpenMain() As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        My.Settings.Reset()
        fread.detcol.Clear()
        Dim f As Form1 = My.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Closes the main window and the dialogs, so the next test gets new ones.
    ''' </summary>
    Sub CloseAll()
        My.Forms.Form_Bal = Nothing
        My.Forms.Form_VF = Nothing
        My.Forms.Form_FDlen = Nothing
        My.Forms.Form1 = Nothing
    End Sub

    Sub RightClick(c As Control)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
    End Sub

    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Picks an item of an open menu: its strip raises ItemClicked, as on a mouse click.
    ''' </summary>
    Sub Pick(item As ToolStripItem)
        Raise(item.Owner, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    ''' <summary>
    ''' The menu Mono shows on a right click ahead of the ContextMenuStrip: a TextBox gets an edit
    ''' menu of its own here, which its ContextMenu property does not tell.
    ''' </summary>
    Function EditMenu(c As Control) As Object
        Return GetType(Control).GetField("context_menu", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(c)
    End Function

    Private Sub Raise(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Runs act on the UI thread once the modal dialog that the caller opens next is up.
    ''' </summary>
    Sub WhenOpen(act As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               t.Dispose()
                               act()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Opens the feeder dialog, picks its first antenna, lets setUp change its boxes, then returns
    ''' what Go lists and closes the dialog with OK.
    ''' </summary>
    Function FeederListing(f As Form1, setUp As Action(Of Form_FDlen)) As String
        Dim listing As String
        WhenOpen(Sub()
                     Dim d = My.Forms.Form_FDlen
                     Pick(d.ContextMenuStrip1.Items(0))
                     setUp(d)
                     WhenOpen(Sub()
                                  Dim t = Application.OpenForms.OfType(Of Form_Text).Single
                                  listing = t.TextBox1.Text
                                  t.Close()
                              End Sub)
                     d.Button1.PerformClick()
                     d.Button3.PerformClick()
                 End Sub)
        RightClick(f.TextBoxllen)
        Return listing
    End Function

    ''' <summary>
    ''' The value after the label on the line of TextBox8 that starts with it.
    ''' </summary>
    Function Result(f As Form1, label As String) As Double
        Dim line = f.TextBox8.Lines.First(Function(l) l.StartsWith(label & " "))
        Return Val(line.Substring(label.Length + 1))
    End Function
End Module

''' <summary>
''' A test on a fresh main window, closed with its dialogs afterwards.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected ReadOnly f As Form1 = OpenMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class

''' <summary>
''' The rules the jobs rest on: the data files' readers, complex arithmetic and the line solver.
''' </summary>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random temporary directory, so files written by one test
    ''' cannot reach another.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Sub New()
        Directory.CreateDirectory(dir)
        ' The readers open files by bare name, so the current directory decides what they read.
        Environment.CurrentDirectory = dir
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The directory stops being current before it is deleted recursively.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Sub CablesSkipCommentsAndBadRows_AndTheFirstOfTwoEqualNamesWins()
        ' Between the valid rows are a comment, a blank line, rows with a tiny Z, a VF above 1, a
        ' 100 MHz loss below the 10 MHz one, a missing column, and a second "A"; only A and B
        ' survive.
        File.WriteAllLines("lineZcables2.dat", {
            "; part, Z, VF, 1, 10, 100 MHz",
            "",
            "A, 50, 0.66, 0.4, 1.4, 4.9",
            "low Z, 5, 0.66, 0.4, 1.4, 4.9",
            "fast, 50, 1.2, 0.4, 1.4, 4.9",
            "falling, 50, 0.66, 0.4, 1.4, 1.0",
            "short, 50, 0.66, 0.4, 1.4",
            "A, 75, 0.8, 0.2, 0.6, 2.0",
            "B, 450, 0.91, 0.02, 0.08, 0.35"})
        ' detcol is shared and outlives each test, so it is emptied before the read.
        fread.detcol.Clear()
        fread.rcables()
        Assert.Equal({"A", "B"}, fread.detcol.Select(Function(d) d.part))
        Assert.Equal(50.0F, fread.detcol(0).z)
        Assert.Equal(0.35F, fread.detcol(1).ml100)
    End Sub

    <Fact>
    Sub AntennaBlocksNeedThreeRows_AndBadLinesAreReportedByNumber()
        ' The "# a" block has only two data rows and is dropped; "# b" has three and is kept, with
        ' l2 holding its second header line.
        File.WriteAllLines("a.dat", {"# a", "# too few", "7 50+1", "14 60-2", "# b", "# kept", "7 50-20", "14 60+5", "21 70+0"})
        Assert.Equal("End of File" & vbCrLf, fread.rdall("a.dat"))
        Assert.Equal({"# kept"}, fread.zlines.Select(Function(a) a.l2))
        Dim p = fread.zlines(0).zlinez(0)
        Assert.Equal({7.0F, 50.0F, -20.0F}, {p.f, p.r, p.x})
        ' Three points give cnt 2, so cnt is the last index rather than the count.
        Assert.Equal(2, fread.zlines(0).cnt)

        File.WriteAllLines("b.dat", {"# a", "no second header"})
        ' Each error names its 1-based line: the missing second header, "7 50" without a signed X,
        ' and a frequency of 0.5.
        Assert.Equal("Err line2", fread.rdall("b.dat"))
        File.WriteAllLines("c.dat", {"# a", "# b", "7 50+1", "7 50"})
        Assert.Equal("Err line4", fread.rdall("c.dat"))
        File.WriteAllLines("d.dat", {"# a", "# b", "0.5 50+1"})
        Assert.Equal("Err line3", fread.rdall("d.dat"))
    End Sub

    <Fact>
    Sub ComplexArithmetic()
        ' ierr is a shared flag that stays set, so it is cleared before any arithmetic.
        complex.ccomplex.ierr = False
        Dim a As New complex.ccomplex(1, 2), b As New complex.ccomplex(3, 4)
        ' (1+2i)(3+4i) = 3 + 4i + 6i − 8 = −5 + 10i.
        Assert.Equal(New complex.ccomplex(-5, 10), a * b)
        ' (1+2i)(3−4i)/25 = (11+2i)/25, which is 0.44 + 0.08i.
        Dim q = a / b
        Assert.Equal(0.44, q.Real, 5)
        Assert.Equal(0.08, q.Imaginary, 5)
        Assert.Equal(New complex.ccomplex(0, -1), 1.0F / New complex.ccomplex(0, 1))
        ' The root with the non-negative real part is returned: 2±i for 3±4i, and 2i for −4.
        Assert.Equal(New complex.ccomplex(2, 1), complex.csqrt(b))
        Assert.Equal(New complex.ccomplex(2, -1), complex.csqrt(New complex.ccomplex(3, -4)))
        Assert.Equal(New complex.ccomplex(2, 0), complex.csqrt(New complex.ccomplex(4, 0)))
        Assert.Equal(New complex.ccomplex(0, 2), complex.csqrt(New complex.ccomplex(-4, 0)))
        Assert.Equal(5.0F, complex.modl(b))
        Assert.False(complex.ccomplex.ierr)
    End Sub

    <Fact>
    Sub ComplexErrorsSetTheSharedFlag_AndNothingClearsIt()
        complex.ccomplex.ierr = False
        ' Division by zero returns 10⁶ + 10⁶i and sets ierr.
        Assert.Equal(New complex.ccomplex(1000000.0F, 1000000.0F), New complex.ccomplex(1, 1) / New complex.ccomplex(0, 0))
        Assert.True(complex.ccomplex.ierr)
        ' A later valid division leaves the flag set, so callers must clear it themselves.
        Dim fine = New complex.ccomplex(1, 1) / New complex.ccomplex(1, 0)
        Assert.True(complex.ccomplex.ierr)
    End Sub

    <Fact>
    Sub ALineOfZeroLengthReturnsTheLoad()
        Dim load As New complex.ccomplex(25, 10)
        Dim s As New solver(New fread.detcable With {.z = 50, .vf = 0.66, .ml1 = 0.4, .ml10 = 1.4, .ml100 = 4.9})
        s.makRG(14)
        Dim total As Single
        ' At zero length ztc returns the load unchanged, and both the loss and the ByRef total are
        ' 0.
        Assert.Equal(load, s.ztc(0, load, total))
        Assert.Equal(0.0F, s.loss)
        Assert.Equal(0.0F, total)

        Dim zin As complex.ccomplex
        ' This constructor solves in one step and returns zin through its ByRef argument; a zero
        ' length gives back the load here too.
        Dim u As New solver(14, New complex.ccomplex(50, 0), 0.66, load, 0, 1.8, zin, total)
        Assert.Equal(load, zin)
        Assert.Equal(0.0F, u.loss)
    End Sub
End Class

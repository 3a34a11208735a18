''' <summary>
''' Loads two kinds of text data into module-level lists. rdall parses sections of frequency and
''' impedance readings from a named file into zlines, and rcables reads cable records from
''' lineZcables2.dat into detcol. Neither throws on bad content: each returns a short status string
''' and closes its reader before returning. rdall replaces zlines on every call, but detcol is never
''' cleared, so each rcables call appends to it. detcable is the record type that solver's fitting
''' constructor takes.
''' </summary>
Module fread
    ''' <summary>
    ''' Caps the second header line of each section; longer text is cut to its first 56 characters.
    ''' </summary>
    Private Const MAXLEN As Integer = 56
    Public Structure zline
        Dim f As Single
        Dim r As Single
        Dim x As Single
    End Structure
    ''' <summary>
    ''' cnt holds the index of the last stored reading, not the count, so a section with three
    ''' readings has cnt 2.
    ''' </summary>
    Public Structure aentry
        Dim l1 As String
        Dim l2 As String
        Dim cnt As Integer
        Dim zlinez() As zline
    End Structure
    Public Structure detcable
        Dim part As String
        Dim z As Single
        Dim vf As Single
        Dim ml1 As Single
        Dim ml10 As Single
        Dim ml100 As Single
    End Structure
    Friend zlines As List(Of aentry)
    Friend detcol As New List(Of detcable)

    ''' <summary>
    ''' Reads sections made of two "#" lines followed by up to ten readings of the form "frequency
    ''' r+x" or "frequency r-x". A "#" line ends a section early and becomes the next section's
    ''' first header. Only the first header is lower-cased.
    ''' </summary>
    Function rdall(ByVal f As String) As String
        Dim d() As Char = {" "c}
        zlines = New List(Of aentry)
        Dim ff As New IO.StreamReader(f)
        Using ff
            Dim s As String
            Dim lnn As Integer
            s = ""
            Do
                ' Parsing stops once more than 20 sections are stored; this is checked before the
                ' next line is read.
                If zlines.Count > 20 Then
                    ff.Close()
                    Return "Too many" & vbCrLf
                End If
                If ff.EndOfStream Then
                    ff.Close()
                    rdall = "End of File" & vbCrLf
                    Exit Function
                End If
                ' When the reading loop ended on a "#" line, s already holds the next header, so
                ' no new line is read.
                If Mid(s, 1, 1) <> "#" Then
                    s = ff.ReadLine.Trim
                    lnn += 1
                End If
                s = s.ToLower
                If Mid(s, 1, 1) = "#" Then
                    Dim ae As New aentry
                    ae.l1 = s
                    s = ff.ReadLine.Trim
                    lnn += 1
                    If Mid(s, 1, 1) <> "#" Then
                        ff.Close()
                        Return "Err line" & lnn.ToString
                    End If
                    If s.Length > MAXLEN Then s = Mid(s, 1, MAXLEN)
                    ae.l2 = s
                    ReDim ae.zlinez(10)
                    Dim z As Integer
                    For z = 0 To 9
                        If ff.EndOfStream Then
                            ff.Close()
                            ' At end of file mid-section, the section is kept if it has at least
                            ' one reading; the normal path at the end of a section needs three.
                            If z > 0 Then zlines.Add(ae)
                            Return "End of File" & vbCrLf
                        End If
                        s = ff.ReadLine.Trim
                        lnn += 1
                        If Mid(s, 1, 1) = "#" Then
                            Exit For
                        End If
                        Dim sp() As String
                        ' Splits on single spaces, so "14.2 50-25" gives "14.2" and "50-25". A
                        ' double space yields an empty second field, which then fails the sign
                        ' check.
                        sp = s.Split(d, StringSplitOptions.None)
                        Dim zz As zline
                        If sp.Length > 1 Then
                            zz.f = Val(sp(0))
                            s = sp(1)
                        Else
                            ff.Close()
                            Return "Err line" & lnn.ToString
                        End If
                        Dim p As Integer
                        Dim m As Integer
                        ' IndexOf is 0-based and Mid is 1-based. For "50-25", m is 2, Mid(s,1,2)
                        ' gives r = 50, and Mid(s,3) starts at the sign, so x = -25. A sign in the
                        ' first position is not accepted as the split point.
                        p = s.IndexOf("+")
                        m = s.IndexOf("-")
                        Dim r, iz As Single
                        If p > 0 Then
                            r = Val(Mid(s, 1, p))
                            iz = Val(Mid(s, p + 1))
                        ElseIf m > 0 Then
                            r = Val(Mid(s, 1, m))
                            iz = Val(Mid(s, m + 1))
                        Else
                            ff.Close()
                            Return "Err line" & lnn.ToString
                        End If
                        zz.r = r
                        zz.x = iz
                        If zz.r < 0 OrElse zz.f < 1.0F Then
                            ff.Close()
                            Return "Err line" & lnn.ToString
                        End If
                        ae.zlinez(z) = zz
                        ae.cnt = z
                    Next z
                    ' After ten readings s holds a reading rather than a header, so it is cleared
                    ' to force a fresh read.
                    If Mid(s, 1, 1) <> "#" Then s = ""
                    ' Only sections with cnt above 1 are kept, meaning at least three readings.
                    If ae.cnt > 1 Then zlines.Add(ae)
                ElseIf Mid(s, 1, 1) <> "#" Then
                    ff.Close()
                    Return "End of data" & vbCrLf
                End If
            Loop
        End Using

    End Function
    ''' <summary>
    ''' Reads comma-separated records (part, z, vf, ml1, ml10, ml100) from the current directory;
    ''' fields after the sixth are ignored. Lines starting with ";" and blank lines are skipped. Any
    ''' line over 128 characters stops reading.
    ''' </summary>
    Friend Function rcables() As String
        Dim dz() As Char = {","c}
        Dim col As New Collection
        Dim del As detcable
        Dim f As New IO.StreamReader("lineZcables2.dat")
        Dim part As String
        Using f
            Do
                If f.EndOfStream Then
                    f.Close()
                    Return "End of FIle" & vbCrLf
                End If
                part = f.ReadLine.Trim
                If part.Length > 128 Then
                    f.Close()
                    Return "End of FIle" & vbCrLf
                End If
                If Mid(part, 1, 1) = ";" Then Continue Do
                If part = "" Then Continue Do
                Dim ss() As String
                ss = part.Split(dz)
                ' Rows with fewer than six fields are dropped silently. The remaining checks
                ' require a name of 1 to 20 characters, z between 10 and 800, vf between 0.5 and
                ' 1.0, and ml1 > 0 with ml1 ≤ ml10 ≤ ml100.
                If ss.Length >= 6 Then
                    del.part = ss(0).Trim
                    If del.part = "" Then Continue Do
                    If del.part.Length > 20 Then Continue Do
                    del.z = Val(ss(1).Trim)
                    If del.z < 10 Then Continue Do
                    If del.z > 800 Then Continue Do
                    del.vf = Val(ss(2).Trim)
                    If del.vf < 0.5 Then Continue Do
                    If del.vf > 1.0 Then Continue Do
                    del.ml1 = Val(ss(3).Trim)
                    del.ml10 = Val(ss(4).Trim)
                    del.ml100 = Val(ss(5).Trim)
                    If del.ml1 <= 0 Then Continue Do
                    If del.ml10 < del.ml1 Then Continue Do
                    If del.ml100 < del.ml10 Then Continue Do
                    ' col tracks names seen in this call, so the first record with a given name
                    ' wins. Because col is local, names already placed in detcol by an earlier
                    ' call are added again.
                    If col.Count = 0 Then
                        detcol.Add(del)
                        col.Add(del.part, del.part)
                    Else
                        If col.Contains(del.part) Then
                        Else
                            detcol.Add(del)
                            col.Add(del.part, del.part)
                        End If
                    End If
                End If
            Loop
        End Using

    End Function
End Module

''' <summary>
''' Provides a single-precision complex value with arithmetic operators, plus complex sinh, cosh,
''' tanh, atanh, square root and modulus functions built on it. Every operator and function returns
''' a new value and leaves its operands unchanged. Dividing by a zero complex value does not throw.
''' It returns (1.0E+06, 1.0E+06) and sets the shared ierr flag, and tanh and atanh can reach that
''' path through their own divisions. modl supplies the modulus that atanh and csqrt use.
''' </summary>
Module complex
    Friend Structure ccomplex
        Friend Real As Single
        Friend Imaginary As Single
        ''' <summary>
        ''' Shared by every value. Division sets it, and nothing in this module clears it.
        ''' </summary>
        Friend Shared ierr As Boolean
        Friend Sub New(ByVal fReal As Single, ByVal fImaginary As Single)
            Me.Real = fReal
            Me.Imaginary = fImaginary
        End Sub
        Public Shared Overloads Operator +(ByVal cOp1 As ccomplex, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(cOp1.Real + cOp2.Real, cOp1.Imaginary + cOp2.Imaginary)
        End Operator
        ''' <summary>
        ''' Operators with a Single on the left treat it as a complex number with zero imaginary
        ''' part, so 2 + (1,3) gives (3,3).
        ''' </summary>
        Public Shared Overloads Operator +(ByVal cOp As Single, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(cOp + cOp2.Real, cOp2.Imaginary)
        End Operator
        Public Shared Overloads Operator -(ByVal cOp1 As ccomplex, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(cOp1.Real - cOp2.Real, cOp1.Imaginary - cOp2.Imaginary)
        End Operator
        Public Shared Overloads Operator -(ByVal cOp As Single, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(cOp - cOp2.Real, -cOp2.Imaginary)
        End Operator
        ''' <summary>
        ''' Example: (1,2) * (3,4) gives (3 - 8, 4 + 6) = (-5,10).
        ''' </summary>
        Public Shared Overloads Operator *(ByVal cOp1 As ccomplex, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(cOp1.Real * cOp2.Real - cOp1.Imaginary * cOp2.Imaginary, cOp1.Real * cOp2.Imaginary + cOp2.Real * cOp1.Imaginary)
        End Operator
        Public Shared Overloads Operator *(ByVal Op1 As Single, ByVal cOp2 As ccomplex) As ccomplex
            Return New ccomplex(Op1 * cOp2.Real, Op1 * cOp2.Imaginary)
        End Operator
        Public Shared Overloads Operator /(ByVal cOp1 As ccomplex, ByVal cOp2 As ccomplex) As ccomplex
            Dim cReal, cImaginary As Single
            If cOp2.Real = 0 And cOp2.Imaginary = 0 Then
                ierr = True
                Return New ccomplex(1.0E+06, 1.0E+06)   ' infinito
            End If
            ' Multiplies by the conjugate of the divisor over its squared modulus. Example: (1,2)
            ' / (3,4) has denominator 25, real (3 + 8) / 25 = 0.44 and imaginary (6 - 4) / 25 =
            ' 0.08.
            cReal = ((cOp1.Real * cOp2.Real + cOp1.Imaginary * cOp2.Imaginary) _
                  / (cOp2.Real * cOp2.Real + cOp2.Imaginary * cOp2.Imaginary))
            cImaginary = ((cOp2.Real * cOp1.Imaginary - cOp1.Real * cOp2.Imaginary) _
                       / (cOp2.Real * cOp2.Real + cOp2.Imaginary * cOp2.Imaginary))
            Return New ccomplex(cReal, cImaginary)
        End Operator
        Public Shared Overloads Operator /(ByVal cOp As Single, ByVal cOp2 As ccomplex) As ccomplex
            Dim cReal, cImaginary As Single
            If cOp2.Real = 0 And cOp2.Imaginary = 0 Then
                ierr = True
                Return New ccomplex(1.0E+06, 1.0E+06)   ' infinito
            End If
            ' Same as dividing (cOp,0) by cOp2: 2 / (0,1) gives (0,-2).
            cReal = cOp * cOp2.Real / (cOp2.Real * cOp2.Real + cOp2.Imaginary * cOp2.Imaginary)
            cImaginary = (-cOp * cOp2.Imaginary / (cOp2.Real * cOp2.Real + cOp2.Imaginary * cOp2.Imaginary))
            Return New ccomplex(cReal, cImaginary)
        End Operator
        Public Overrides Function ToString() As String
            ' Example: a value with Real 3 and Imaginary 4 prints as "(3 , 4 j)", using the
            ' current culture's number format.
            Return String.Format("({0} , {1} j)", Me.Real, Me.Imaginary)
        End Function
    End Structure
    'funciones complejas en VB.NET
    Friend Function sinh(ByVal k As ccomplex) As ccomplex
        Dim fReal, fImag, cReal, cImaginary As Single
        fReal = k.Real
        fImag = k.Imaginary
        ' Uses sinh(x + iy) = sinh x cos y + i cosh x sin y, with sinh and cosh of the real part
        ' written out as exponentials; Double results narrow to Single here.
        cReal = 0.5 * (Math.Exp(fReal) - Math.Exp(-fReal)) * Math.Cos(fImag)
        cImaginary = 0.5 * (Math.Exp(fReal) + Math.Exp(-fReal)) * Math.Sin(fImag)
        Return New ccomplex(cReal, cImaginary)
    End Function
    Friend Function cosh(ByVal k As ccomplex) As ccomplex
        Dim fReal, fImag, cReal, cImaginary As Single
        fReal = k.Real
        fImag = k.Imaginary
        ' Uses cosh(x + iy) = cosh x cos y + i sinh x sin y.
        cReal = 0.5 * (Math.Exp(fReal) + Math.Exp(-fReal)) * Math.Cos(fImag)
        cImaginary = 0.5 * (Math.Exp(fReal) - Math.Exp(-fReal)) * Math.Sin(fImag)
        Return New ccomplex(cReal, cImaginary)
    End Function
    Friend Function tanh(ByVal k As ccomplex) As ccomplex
        Dim cSinh, cCosh As ccomplex
        cSinh = sinh(k) : cCosh = cosh(k)
        ' Where cosh is zero, for example at (0, pi/2) up to rounding, the division path sets
        ' ierr.
        Return cSinh / cCosh
    End Function
    Friend Function atanh(ByVal k As ccomplex) As ccomplex
        ' atanh(k) = 0.5 ln((1 + k)/(1 - k)), with the complex log taken as ln of the modulus plus
        ' i times the Atan2 angle; k = (1,0) makes the divisor zero and sets ierr.
        Dim cQuot As ccomplex = (1 + k) / (1 - k)
        Return 0.5F * New ccomplex(Math.Log(modl(cQuot)), Math.Atan2(cQuot.Imaginary, cQuot.Real))
    End Function
    Friend Function csqrt(ByVal k As ccomplex) As ccomplex
        Dim cmodul As Single
        ' A real input has a real root, or an imaginary one when negative. This guard also keeps
        ' the sign term below from dividing by zero.
        If k.Imaginary = 0 Then Return If(k.Real < 0, New ccomplex(0, Math.Sqrt(-k.Real)), New ccomplex(Math.Sqrt(k.Real), 0))
        cmodul = modl(k)
        ' k.Imaginary / Sqrt(k.Imaginary^2) is the sign of the imaginary part, giving the root
        ' with nonnegative real part. Example: (3,4) has modulus 5, so the root is (Sqrt(4),
        ' +Sqrt(1)) = (2,1).
        Return New ccomplex(Math.Sqrt((cmodul + k.Real) / 2), k.Imaginary / Math.Sqrt(k.Imaginary * k.Imaginary) * Math.Sqrt((cmodul - k.Real) / 2))
    End Function
    Friend Function modl(ByVal k As ccomplex) As Single
        Return Math.Sqrt(k.Real * k.Real + k.Imaginary * k.Imaginary)
    End Function
End Module

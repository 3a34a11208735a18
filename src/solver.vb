''' <summary>
''' Models a transmission line: it gives the impedance seen at the input for a given load and the
''' extra loss from mismatch. One constructor does this in a single step from a given impedance,
''' velocity factor and loss per 100 length units, returning results ByRef. The other fits loss
''' coefficients d1, d2 and d3 to a cable's losses at frequencies 1, 10 and 100. After that, makRG
''' must be called to set Zo, gamma, nvf and Frq before ztc uses them. Both constructors clear the
''' shared complex.ccomplex.ierr flag.
''' </summary>
Public Class solver
    ''' <summary>
    ''' Attenuation in nepers per unit length at frequency f is ka·d1 + kb·d2·√f + kc·d3·f, the same
    ''' sum ztc uses.
    ''' </summary>
    Friend d1, d2, d3 As Single
    Private ka, kb, kc As Single
    Private st As fread.detcable
    Private Zo As complex.ccomplex
    Private gamma As complex.ccomplex
    Private nvf As Single
    ''' <summary>
    ''' In makRG, l and c are chosen so that √(l/c) = st.z and 1/√(lc) = SLF·vf. The literal
    ''' 983.571056430446 used for jval is SLF/1e6.
    ''' </summary>
    Private Const SLF As Single = 983571056.43F
    Friend loss As Single
    Private Const NEPER As Single = 8.685889F
    Private Frq As Single
    ''' <summary>
    ''' jval is the phase per unit length. cp converts losat from dB per 100 units to nepers per
    ''' unit, so losat 2 gives about 0.0023. Zinput = Z0(ZL cosh γl + Z0 sinh γl)/(ZL sinh γl + Z0
    ''' cosh γl).
    ''' </summary>
    Friend Sub New(ByVal fr As Single, ByVal zom As complex.ccomplex, ByVal vf As Single _
                   , ByVal Zload As complex.ccomplex, ByVal llen As Single, ByVal losat As Single _
                   , ByRef Zinput As complex.ccomplex, ByRef adloss As Single) ' single line given z0 input
        complex.ccomplex.ierr = False
        Dim c1 As complex.ccomplex
        Dim jval As Single
        jval = 2 * Math.PI / (vf * (983.571056430446 / fr))
        loss = Math.Abs(llen) * losat / 100.0F
        Dim cc As Single
        cc = NEPER * 100.0F
        Dim cp As Single
        cp = losat / cc
        Dim p1 As complex.ccomplex
        p1 = New complex.ccomplex(cp, jval)
        c1 = llen * p1
        Dim vb As complex.ccomplex
        Dim va As complex.ccomplex
        vb = Zload * complex.cosh(c1) + zom * complex.sinh(c1)
        va = Zload * complex.sinh(c1) + zom * complex.cosh(c1)
        Zinput = zom * vb / va
        Dim vc As complex.ccomplex
        vc = complex.cosh(c1) + Zload / zom * complex.sinh(c1)
        ' Adds 20·log10|cosh γl + ZL/Z0·sinh γl| and 10·log10(Rin/RL), then takes the absolute
        ' value; Zload.Real must be non-zero.
        adloss = Math.Abs(20.0F * Math.Log10(complex.modl(vc)) + 10.0F * Math.Log10(Zinput.Real / Zload.Real))
    End Sub
    ''' <summary>
    ''' Sets up one row per frequency f in 1, 10 and 100: ka·d1 + kb·√f·d2 + kc·f·d3 =
    ''' loss/8.685889/100. sd is the determinant, and sd1 to sd3 replace columns, as in Cramer's
    ''' rule.
    ''' </summary>
    Friend Sub New(ByVal s As fread.detcable) ' setup constants
        complex.ccomplex.ierr = False
        st = s
        Dim z0 As Single
        Dim t1, t2, t2a, t3, t3a As Single
        Dim t4, t5, t5a, t6, t6a As Single
        Dim t7, t8, t8a, t9, t9a As Single
        z0 = st.z
        ka = 1.0F / (2.0F * z0)
        kb = 1.0F / (2.0F * z0)
        kc = z0 / 2.0F
        t1 = st.ml1 / NEPER
        t2 = ka
        t2a = kb * Math.Sqrt(1)
        t3 = kc * 1.0F
        t4 = st.ml10 / NEPER
        t5 = ka
        t5a = kb * Math.Sqrt(10)
        t6 = kc * 10
        t7 = st.ml100 / NEPER
        t8 = ka
        t8a = kb * Math.Sqrt(100)
        t9 = kc * 100.0F
        t1 /= 100.0F
        t4 /= 100.0F
        t7 /= 100.0F
        Dim sd As Single
        sd = t2 * (t5a * t9 - t6 * t8a) - t2a * (t5 * t9 - t6 * t8) + t3 * (t5 * t8a - t5a * t8)
        Dim sd1 As Single
        sd1 = t1 * (t5a * t9 - t6 * t8a) - t2a * (t4 * t9 - t6 * t7) + t3 * (t4 * t8a - t5a * t7)
        Dim sd2 As Single
        sd2 = t2 * (t4 * t9 - t6 * t7) - t1 * (t5 * t9 - t6 * t8) + t3 * (t5 * t7 - t4 * t8)
        Dim sd3 As Single
        sd3 = t2 * (t5a * t7 - t4 * t8a) - t2a * (t5 * t7 - t4 * t8) + t1 * (t5 * t8a - t5a * t8)
        ' On a singular system ierr is set, and d1 to d3 stay zero.
        If sd = 0.0F Then
            complex.ccomplex.ierr = True
        Else
            d1 = sd1 / sd
            d2 = sd2 / sd
            d3 = sd3 / sd
        End If
    End Sub

    ''' <summary>
    ''' Builds the series impedance d1 + d2√f(1+j) + jωl and the shunt admittance d3·f + jωc, with ω
    ''' = 2π·Fr·1e6. nvf = ω/(SLF·Im gamma) equals st.vf when all d values are zero.
    ''' </summary>
    Public Sub makRG(ByVal Fr As Single)
        Frq = Fr
        Dim r As Single
        Dim l, c, g As Single
        Dim om0, om1 As Single
        r = d3 * Frq
        g = d1 + d2 * Math.Sqrt(Frq)
        l = st.z / (SLF * st.vf)
        c = 1.0F / (st.z * SLF * st.vf)
        Dim sma As Single
        sma = 2.0F * Math.PI * Frq * 1000000
        om0 = sma * l
        om1 = sma * c
        Dim p1, p2, p3, p4 As complex.ccomplex
        p1 = New complex.ccomplex(d1, 0.0F)
        p2 = New complex.ccomplex(d2 * Math.Sqrt(Frq), (d2 * Math.Sqrt(Frq)))
        p3 = p1 + p2
        p4 = New complex.ccomplex(0.0F, om0)
        p4 = p3 + p4
        Dim p5 As complex.ccomplex
        p5 = New complex.ccomplex(r, om1)
        Zo = complex.csqrt(p4 / p5)
        gamma = complex.csqrt(p4 * p5)
        nvf = sma / (SLF * gamma.Imaginary)
    End Sub
    ''' <summary>
    ''' Needs makRG to have run first. ab is the fitted attenuation in nepers per unit length, and
    ''' loss is in dB over |lft|. The impedance and loss formulas match the first constructor, but
    ''' use the fitted Zo and nvf.
    ''' </summary>
    Friend Function ztc(ByVal lft As Single, ByVal Zload As complex.ccomplex, ByRef addloss As Single) As complex.ccomplex

        Dim ab As Single
        Dim jval As Single
        jval = 2 * Math.PI / (nvf * (983.571056430446 / Frq))
        ab = ka * d1 + kb * d2 * Math.Sqrt(Frq) + kc * d3 * Frq
        loss = Math.Abs(lft) * NEPER * ab
        Dim p1 As complex.ccomplex
        p1 = New complex.ccomplex(ab, jval)
        Dim c1 As complex.ccomplex
        c1 = lft * p1
        Dim vb As complex.ccomplex
        Dim va As complex.ccomplex
        vb = Zload * complex.cosh(c1) + Zo * complex.sinh(c1)
        va = Zload * complex.sinh(c1) + Zo * complex.cosh(c1)
        ztc = Zo * vb / va

        Dim rs As complex.ccomplex
        rs = complex.cosh(c1) + Zload / Zo * complex.sinh(c1)
        addloss = Math.Abs(20.0F * Math.Log10(complex.modl(rs)) + 10.0F * Math.Log10(ztc.Real / Zload.Real))
    End Function
End Class

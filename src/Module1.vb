Option Explicit On
Module Module1
    Public lb(8) As Integer
    Public ls(8) As Integer
    ''' <summary>
    ''' MainCal reads gon with indexes 1..10 and ji with 1..12. Since a remainder of 0 is mapped to
    ''' the top index, element 0 of either array is never read here.
    ''' </summary>
    Public gon(10) As String
    Public ji(12) As String
    Public Oong(64) As String
    Public Chi(64) As String
    Public DinM(12) As Integer
    Public gDate(31) As Short
    Public gTime(13) As Short
    Public DD, MM, MN, YY, Yr As Integer
    Public TZ, PI, PI2, HR As Double
    ''' <summary>
    ''' AAA, JD, S, A, J1 and the fields on the next line hold MainCal's intermediate Julian-day and
    ''' longitude values. Ne is also read by GetVWN.
    ''' </summary>
    Public AAA, JD, S As Double
    Public A, J1 As Integer
    Public JZJD, T, d, M, L0, DL, L, Ne, LP As Double
    Public GEN, FW As Integer
    Public yb, ys, ms, ds, db, hs As String
    ''' <summary>
    ''' After MainCal returns, ys0 and ms0 are in 1..10 and yb0 is in 1..12.
    ''' </summary>
    Public ys0, yb0, ms0 As Integer

    Public lpb0 As Integer, _
        lpb1 As String, lpb2 As String, lpb3 As String, lpb4 As String, _
        lpb5 As String, lpb6 As String, lpb7 As String, lpb8 As String
    Public lps0 As Integer, _
        lps1 As String, lps2 As String, lps3 As String, lps4 As String, _
        lps5 As String, lps6 As String, lps7 As String, lps8 As String
    ''' <summary>
    ''' MainCal stores its results in pairs: Yu/Yl for the year, Mu/Ml for the month, Du/Dlow for
    ''' the day and Hu/Hl for the hour. The first of each pair is in 1..10, a gon index, and the
    ''' second is in 1..12, a ji index.
    ''' </summary>
    Public ds0 As Integer, db0 As Integer, hs0 As Integer, hs1 As Integer, hb0 As Integer, _
    hb1 As Integer, Yu As Integer, Yl As Integer, Mu As Integer, Ml As Integer, _
    Du As Integer, Dlow As Integer, Hl As Integer, Hu As Integer, YRB As Integer, _
    FrontD As Integer, DoingD As Integer, SitD As Integer, TimeType As Integer, _
    DirectionA As Integer, ProductID As Integer = -306674911, LicenseCode As String = ""
    Public PopupLocation As Point, LogoLocation As Point
    ''' <summary>
    ''' Path under the current-user registry hive whose default value ReadLicenseCode and
    ''' WriteLicenseCode read and write.
    ''' </summary>
    Public Const RegKey As String = "Software\CymeNia\Fengshui\RegCode"

    'Module level method [=====================
    Public Sub MainCal()
        ' Fills the public fields from DD, MM, MN, Yr, GEN and the hour text box. A Julian day and
        ' a solar longitude L drive the year, month, day and hour indexes and the LP value. The
        ' year choice and the month index both depend on L, so GetH and GetSun2 must run before
        ' them.
        Dim kday As Integer, XX As Double, tem As Double, kr As Integer
        Dim XLL, XJD As Double
        ' Yr runs 543 ahead of the year that the Julian-day formula needs. GetH is later called
        ' with YY + 543 to get that value back.
        YY = Yr - 543
        TZ = 7
        kday = DD
        ' HR is a decimal hour. An hour from 23 on already counts toward the next day, so kday is
        ' moved forward: 23:30 on day 5 uses day 6.
        HR = Val(Form1.TextBoxHour.Text) + MN / 60   '[======
        If HR >= 23 Then kday = kday + 1
        AAA = 1        'assume gregorian date
        If YY <= 1585 Then AAA = 0  'assume julian date
        'Julian Date of 1 Jan of given yyyyy
        JD = -1 * Int(7 * (Int((MM + 9) / 12) + YY) / 4)
        S = 1

        If (MM - 9) < 0 Then S = -1
        ' S and A split (MM - 9) into a sign and a size, so S * Int(A / 7) truncates toward zero.
        ' January gives -Int(8 / 7) = -1 and February gives -Int(7 / 7) = -1, so J1 starts from YY
        ' - 1. March onward gives 0, so J1 starts from YY.
        A = System.Math.Abs(MM - 9)

        J1 = CInt(Int(YY + S * Int(A / 7)))
        ' J1 becomes the negated century correction -Int((century + 1) * 3 / 4). Multiplying by
        ' AAA below switches it off for years up to 1585.
        J1 = CInt(-1 * Int((Int(J1 / 100) + 1) * 3 / 4))
        JD = JD + Int((275 * MM) / 9) + kday + AAA * J1
        ' The -0.5 places JD at the midnight that starts kday, because Julian days begin at noon.
        JD = JD + 1721027 + 2 * AAA + 367 * YY - 0.5

        ' JZJD keeps the local clock time without the time-zone shift. The day indexes below come
        ' from JZJD, while T is taken from the shifted JD.
        JZJD = JD + HR / 24


        ' Subtracting TZ / 24 turns the local time into universal time, with TZ fixed at 7 hours
        ' above.
        JD = JD + HR / 24 - TZ / 24        '==============
        T = (JD - 2451545) / 36525     ' Time in Julian cent since J2000

        d = PI


        '**************************************************
        M = 357.5291 + 35999.0503 * T - 0.0001559 * T * T - 0.00000048 * T * T * T ' mean anomaly, degree
        ' mean longitude, degree
        L0 = 280.46645 + 36000.76983 * T + 0.0003032 * T * T
        DL = (1.9146 - 0.004817 * T + 0.000014 * T * T) * Math.Sin(DegToRadians(M))
        DL = DL + (0.019993 - 0.000101 * T) * Math.Sin(DegToRadians(2 * M)) + _
        0.00029 * Math.Sin(DegToRadians(3 * M))
        L = L0 + DL        ' true longitude, degree
        '**************************************************
        tem = HR - 8

        ' GetH returns its count with 233050 removed, and adding it back restores the raw count.
        ' Ne is then measured from day 730427, shifted by the hour minus 8 as a fraction of a day.
        ' Ne is a shared field that GetVWN reads, so it must be set before GetSun2 runs.
        XX = GetH(DD, MM, YY + 543)
        XJD = XX + 233050
        Ne = XJD - 730427 + tem / 24

        ' L is replaced by the longitude from GetSun2's orbit solution and then reduced into
        ' 0..360 degrees.
        XLL = GetSun2(Ne)
        L = XLL
        If L >= 360 Then L = L - Int(L / 360) * 360

        If L < 0 Then L = L - Int(L / 360) * 360
        If L < 0 Then L = L + 360
        ' In January and February a longitude below 315 degrees still belongs to the previous
        ' counting year, so one more year is subtracted. With YY = 2021 and MM = 3, ys0 = 2018 Mod
        ' 10 = 8 and yb0 = 2018 Mod 12 = 2.
        If L < 315 And (MM = 1 Or MM = 2) Then
            ys0 = YY - 4
            yb0 = YY - 4
        Else
            ys0 = YY - 3
            yb0 = YY - 3
        End If

        ' A remainder of 0 is mapped to the top index, 10 here and 12 for yb0, so both indexes
        ' stay 1-based.
        ys0 = ys0 Mod 10
        If ys0 = 0 Then ys0 = 10
        Yu = ys0
        ys = gon(ys0)
        yb0 = yb0 Mod 12
        If (yb0 = 0) Then yb0 = 12
        Yl = yb0

        'duan yuan fortunation
        If (ys0 Mod 2 = 0) Then FW = -1 * GEN Else FW = 1 * GEN
        'end
        yb = ji(yb0)
        ' The loop sets the month base from the year index. 1 or 6 give 3, 2 or 7 give 5, 3 or 8
        ' give 7, and 4 or 9 give 9. 5 or 10 give 11, which Mod 10 turns into 1. Index 5 matches
        ' twice, at X = 0 and at X = 5.
        ms0 = 1
        For X As Short = 0 To 5
            If ys0 = X Or ys0 = (X + 5) Then
                ms0 = ms0 + X * 2
            End If
        Next

        ms0 = ms0 Mod 10
        If (ms0 = 0) Then ms0 = ms0 + 10

        LP = 0

        ' L in 0..360 puts lpb0 in 4..16, so L = 100 gives Int(235 / 30) = 7. The month index is
        ' advanced by (lpb0 - 3) Mod 12 before lpb0 is folded into 1..12.
        lpb0 = Int((L + 135) / 30)      '--n--

        ms0 = ms0 + ((lpb0 - 3) Mod 12)    '--n--
        If (lpb0 > 12) Then lpb0 = lpb0 - 12
        If (ms0 < 0) Then ms0 = ms0 + 12
        Dim LB1 As Double, LB2 As Double

        ' LB1 and LB2 bound the 30-degree span that holds L; for lpb0 = 7 that span is 75 to 105.
        ' A negative LB1 wraps by 360, so the span stays positive.
        LB1 = lpb0 * 30 - 135
        If LB1 < 0 Then LB1 = LB1 + 360
        LB2 = LB1 + 30

        ' Only FW = 1 measures from L to the end of the span; any other FW measures from the
        ' start. Each degree counts as one third, so L = 100 gives 5 / 3 forward or 25 / 3
        ' otherwise.
        If FW = 1 Then
            LP = (LB2 - L) / 3
        Else
            LP = (L - LB1) / 3

        End If


        ' Results from a wrapped span are brought back by 120. For L = 0 the span is 345 to 375,
        ' giving 125 forward or -115 the other way, and both become 5.
        If LP > 11 Then LP = LP - 120
        If LP < 0 Then LP = LP + 120
        If LP < 0 Then LP = LP + 10
        ' LP is cut to two decimals and then rounded to one, so 8.333 becomes 8.33 and then 8.3.
        LP = Int(LP * 100) / 100
        LP = Math.Round(LP, 1)    '---new daun

        ' ms0 can reach 20 after the month offset is added, so one subtraction of 10 brings it
        ' into 1..10.
        If (ms0 > 10) Then ms0 = ms0 - 10
        ms = gon(ms0)

        Mu = ms0
        Ml = lpb0

        lps0 = ms0


        ' The day number becomes text through Str and is stored back in the Integer ds0. Mid then
        ' keeps what follows the first six digits: for day 2460123 that is 3, which becomes Du. A
        ' remainder of 0 is mapped to 10.
        ds0 = Str(Int(JZJD + 0.5))

        ds = Mid(ds0, 7, 7)


        kr = Val(ds)
        'day
        kr = kr Mod 10

        If kr = 0 Then kr = 10
        Du = kr
        ds = gon(kr)

        ' db0 is the floored day number (JZJD + 0.5) Mod 12, plus 2, then folded into 1..12. A day
        ' number divisible by 12 gives 2.
        db0 = Int(JZJD - 12 * Int((JZJD + 0.5) / 12) + 0.5) + 2
        db0 = db0 Mod 12
        If db0 = 0 Then db0 = 12
        db = ji(db0)
        Dlow = db0
        '*****************************************
        'Hour
        '--------------STEP 1---------------------- -
        hs0 = kr
        ' The day index 1..10 is folded into 1..5. Each value gives an odd start, 1, 3, 5, 7 or 9,
        ' for the 23:00-01:00 block.
        If hs0 > 5 Then hs0 = kr - 5
        hs1 = 0
        Select Case hs0
            Case 1
                hs1 = 1
            Case 2
                hs1 = 3
            Case 3
                hs1 = 5
            Case 4
                hs1 = 7
            Case 5
                hs1 = 9
            Case 0
                hs1 = 9
        End Select

        ' Outside 23:00-01:00, each two-hour block after 01:00 adds one more step. At 14:30,
        ' Int(13.5 / 2) + 1 = 7 is added and hb0 becomes 2 + 6 = 8. With day index 3, hs1 = 5 + 7
        ' = 12, which Mod 10 below reduces to 2.
        If (HR >= 23 And HR < 24) Or (HR >= 0 And HR < 1) Then hs1 = hs1 Else hs1 = hs1 + Int((HR - 1) / 2) + 1

        If HR >= 23 Or HR < 1 Then  '===1
            hb0 = 1
        Else  '===============2..12
            hb0 = 2 + Int((HR - 1) / 2)
        End If

        '--------------STEP 2---------------------- -

        hs1 = hs1 Mod 10
        If (hs1 = 0) Then hs1 = hs1 + 10
        hs = gon(hs1)
        Hu = hs1

        hb0 = hb0 Mod 12
        If (hb0 = 0) Then hb0 = hb0 + 12
        Hl = hb0

        '*****************************************************
    End Sub

    'Module level method
    Public Function GetH(ByVal D As Short, ByVal M As Short, ByVal Yps As Short) As Double

        ' Counts days in a year that starts in March, so January and February become months 10 and
        ' 11 of the previous year and the leap day falls at the end. Yps is 543 ahead of the
        ' counted year, and before 2484 the months 1 to 3 get one extra year. Past day 640104 the
        ' century rule is applied. Finally 233050 is taken off, which MainCal adds back.
        Dim M1 As Short, f As Short, A1 As Short
        Dim YH As Short, y1 As Short

        If M < 3 Then f = 1 Else f = 0


        If Yps < 2484 And M < 4 Then
            A1 = 1
        Else
            A1 = 0
        End If
        YH = Yps - 543 + A1
        y1 = YH - f

        M1 = M - 3 + 12 * f

        ' Int(30.6 * M1 + 0.5) gives the days before each month counted from March: 0 for March,
        ' 31 for April, 61 for May and 337 for February.
        GetH = 365 * y1 + D + Int(30.6 * M1 + 0.5) + Int(y1 / 4)

        If GetH > 640104 Then
            GetH = GetH - Int(y1 / 100) + Int(y1 / 400) + 2
        End If

        GetH = GetH - 233050

    End Function

    ''' <summary>
    ''' Wraps f into 0..g. A negative f gets g added first, then whole multiples of g are removed,
    ''' so TR2(-30, 360) = 330 and TR2(725, 360) = 5.
    ''' </summary>
    Public Function TR2(ByVal f As Double, ByVal g As Double) As Double
        If (f < 0) Then
            f = f + g
        End If
        f = f - Int(f / g) * g
        TR2 = f
    End Function

    ' function
    Public Sub Check64(ByVal i As Integer, ByVal j As Integer, ByRef K As Integer)
        ' Joins i and j into one number; Val drops the blanks that Str adds, so 3 and 1 give 31.
        ' Convert2Deg turns that number into whole degrees, here 8, and Int(8 / 5.625) + 1 = 2
        ' splits 360 degrees into 64 steps. A pair that is not in the table gives 1.
        Dim xw As Integer
        xw = Convert2Deg(Str(i) & Str(j))
        xw = Int(xw / 5.625) + 1
        K = xw

    End Sub
    'function 
    Public Function GetSun2(ByVal NNe As Double) As Double
        ' SunData fills the orbit constants, and GetVWN writes the longitude in degrees straight
        ' into this function's return value through its ByRef argument. The distance R is not
        ' returned. GetVWN reads the day offset from the shared field Ne, so MainCal sets Ne
        ' first.
        Dim A1, M1 As Double, Ee As Double, A As Double, w1 As Double, _
        V As Double, R As Double
        SunData(A1, M1, Ee, A, w1, V)
        GetVWN(A1, M1, Ee, A, w1, V, GetSun2, R)
    End Function
    ' function
    Public Function Convert2Deg(ByVal xy As String) As Integer
        ' Maps the joined pair number to an angle from this fixed table; a number that is not
        ' listed leaves degA at 0. The angle is truncated to whole degrees, so 8.4375 returns 8.
        Dim degA As Single
        Dim Ci As Integer
        Ci = Val(xy)

        If Ci = 11 Then
            degA = 357.1875
        ElseIf Ci = 31 Then
            degA = 8.4375
        ElseIf Ci = 51 Then
            degA = 14.0625
        ElseIf Ci = 71 Then
            degA = 19.6875
        ElseIf Ci = 91 Then
            degA = 25.3125
        ElseIf Ci = 22 Then
            degA = 30.9375
        ElseIf Ci = 42 Then
            degA = 36.5625
            '-------------------------------------1
        ElseIf Ci = 62 Then
            degA = 42.1875
        ElseIf Ci = 82 Then
            degA = 47.8125
        ElseIf Ci = 102 Then
            degA = 53.4375
        ElseIf Ci = 13 Then
            degA = 59.0625
        ElseIf Ci = 33 Then
            degA = 64.6875
        ElseIf Ci = 53 Then
            degA = 70.3125
        ElseIf Ci = 73 Then
            degA = 75.9375
        ElseIf Ci = 93 Then
            degA = 87.1875
        ElseIf Ci = 24 Then
            degA = 92.8125
        ElseIf Ci = 44 Then
            degA = 98.4375
        ElseIf Ci = 64 Then
            degA = 104.0625
        ElseIf Ci = 84 Then
            degA = 109.6875
        ElseIf Ci = 104 Then
            degA = 115.3125
        ElseIf Ci = 15 Then
            degA = 120.9375
        ElseIf Ci = 35 Then
            degA = 126.5625
            '-------------------------------------2
        ElseIf Ci = 55 Then
            degA = 132.1875
        ElseIf Ci = 75 Then
            degA = 137.8125
        ElseIf Ci = 95 Then
            degA = 143.4375
        ElseIf Ci = 26 Then
            degA = 149.0625
        ElseIf Ci = 46 Then
            degA = 154.6875
        ElseIf Ci = 66 Then
            degA = 160.3125
        ElseIf Ci = 86 Then
            degA = 165.9375
        ElseIf Ci = 106 Then
            degA = 171.5625
        ElseIf Ci = 17 Then
            degA = 177.1875
        ElseIf Ci = 37 Then
            degA = 188.4375
        ElseIf Ci = 57 Then
            degA = 194.0625
        ElseIf Ci = 77 Then
            degA = 199.6875
        ElseIf Ci = 97 Then
            degA = 205.3125
        ElseIf Ci = 28 Then
            degA = 210.9375
        ElseIf Ci = 48 Then
            degA = 216.5625
        ElseIf Ci = 68 Then
            degA = 222.1875
        ElseIf Ci = 88 Then
            degA = 227.8125
        ElseIf Ci = 108 Then
            degA = 233.4375
        ElseIf Ci = 19 Then
            degA = 239.0625
        ElseIf Ci = 39 Then
            degA = 244.6875
        ElseIf Ci = 59 Then
            degA = 250.3125
        ElseIf Ci = 79 Then
            degA = 255.9375
        ElseIf Ci = 99 Then
            degA = 267.1875
        ElseIf Ci = 210 Then
            degA = 272.8125
            '-----------------------------------3
        ElseIf Ci = 410 Then
            degA = 278.4375
        ElseIf Ci = 610 Then
            degA = 284.0625
        ElseIf Ci = 810 Then
            degA = 289.6875
        ElseIf Ci = 1010 Then
            degA = 295.3125
        ElseIf Ci = 111 Then
            degA = 300.9375
        ElseIf Ci = 311 Then
            degA = 306.5625
        ElseIf Ci = 511 Then
            degA = 312.1875
        ElseIf Ci = 711 Then
            degA = 317.8125
        ElseIf Ci = 911 Then
            degA = 323.4375
        ElseIf Ci = 212 Then
            degA = 329.0625
        ElseIf Ci = 412 Then
            degA = 334.6875
        ElseIf Ci = 612 Then
            degA = 340.3125
        ElseIf Ci = 812 Then
            degA = 345.9375
        ElseIf Ci = 1012 Then
            degA = 351.5625
        End If

        Convert2Deg = Int(degA)

    End Function 'END ============

    Public Sub SunData(ByRef Mo As Double, ByRef Vm As Double, ByRef e As Double, ByRef A As Double, ByRef Wo As Double, ByRef Vw As Double)
        ' These constants are used by GetVWN. Mo and Vm form the anomaly Mo + Vm * Ne, e enters
        ' Kepler's equation, A scales the orbit, and Wo + Vw * Ne is added to the angle found.
        Mo = 356.047
        Vm = 0.9856002585
        e = 0.0167091
        A = 1
        Wo = 282.9409
        Vw = 0.00004709
    End Sub

    'function
    Public Sub GetVWN(ByVal Mo As Double, ByVal Vm As Double, ByVal e As Double, ByVal A As Double, ByVal Wo As Double, ByVal Vw As Double, ByRef VWN As Double, ByRef Rp As Double)
        ' Finds the angle in degrees at day offset Ne. GetEa solves Kepler's equation for the
        ' anomaly, and the eccentric anomaly gives the position X, Y on an ellipse of size A. RtoP
        ' turns that position into an angle and a distance, then W is added and the sum is wrapped
        ' to 0..360.
        Dim M As Double, E1 As Double, AV As Double
        M = TR2(Mo + Vm * Ne, 360)
        E1 = GetEa(M, e)
        AV = A * (Math.Cos(E1) - e)
        Dim X As Double = AV, Y As Double = A * Math.Sin(E1) * Math.Sqrt(1 - Math.Pow(e, 2))
        Dim pA As Double

        RtoP(X, Y, pA, Rp)
        ' FRAC2 keeps pA's share of one PI2 turn, and multiplying by 360 turns that share into
        ' degrees.
        AV = 360 * FRAC2(pA, PI2)
        Dim W As Double
        W = TR2(Wo + Vw * Ne, 360)
        VWN = TR2(AV + W, 360)

    End Sub


    'function
    Public Function GetEa(ByVal M As Double, ByVal e As Double) As Double
        ' Solves Kepler's equation by Newton's method. M is turned into radians and E starts at M.
        ' Each step subtracts Kep / (1 - e cos E), stopping once a step is below 0.000001 or Kep
        ' is exactly 0. The result is in radians.
        M = PI2 * FRAC2(M, 360)
        Dim dE As Double, Oo As Double
        GetEa = M
        Do
            Dim x As Double = Kep(GetEa, e, M)
            Oo = 1 - e * Math.Cos(GetEa)
            If x = 0 Then Exit Do
            Dim x1 As Double = -x / Oo
            dE = Math.Abs(x1)
            GetEa = GetEa + x1
        Loop Until dE < 0.000001
    End Function

    ' function
    Public Sub RtoP(ByVal X As Double, ByVal Y As Double, ByRef A As Double, ByRef R As Double)
        ' Atan covers only half a turn. A negative result gets PI2 / 2 added, and a negative Y
        ' gets another PI2 / 2. With PI2 as a full turn, X = 1, Y = -1 goes from -45 degrees to
        ' 315.
        R = Math.Sqrt(X * X + Y * Y)
        If X = 0 Then A = PI2 / 4
        If Y = 0 And X < 0 Then A = PI2 / 2
        A = Math.Atan(Y / X)
        If A < 0 Then A = A + PI2 / 2
        If Y < 0 Then A = A + PI2 / 2
    End Sub

    ''' <summary>
    ''' Residual of Kepler's equation; it is zero when X is the eccentric anomaly for mean anomaly
    ''' M.
    ''' </summary>
    Public Function Kep(ByVal X As Double, ByVal e As Double, ByVal M As Double) As Double
        Return X - e * Math.Sin(X) - M
    End Function

    Public Function DegToRadians(ByVal Degree As Double) As Double
        Return Math.PI * Degree / 180
    End Function

    ''' <summary>
    ''' Fractional part of X / R in 0..1, because Int floors: FRAC2(-90, 360) = -0.25 - (-1) = 0.75.
    ''' </summary>
    Public Function FRAC2(ByVal X As Double, ByVal R As Double) As Double
        Return X / R - Int(X / R)
    End Function

    ' function
    Public Function ValidateNumber(ByVal CtrlName As String, ByVal ctrlValue As String, ByVal minValue As Integer, _
    ByVal maxValue As Integer)
        ' Returns True only for a whole number in minValue..maxValue. Empty, non-numeric or
        ' out-of-range input shows one of three messages naming CtrlName and returns False.
        If ctrlValue.Length = 0 Then
            MessageBox.Show("กรุณาป้อนค่า" & CtrlName)
            Return False
        End If

        If IsNumeric(ctrlValue) = True Then
            Dim Va As Integer
            ' IsNumeric accepts text such as 1.5 that Integer.TryParse rejects, so such input
            ' reaches the second message.
            If Integer.TryParse(ctrlValue, Va) And Va >= minValue And Va <= maxValue Then
                Return True
            Else
                MessageBox.Show("ค่าของ" & CtrlName & "ไม่ถูกต้อง")
                Return False
            End If
        Else
            MessageBox.Show("กรุณาป้อนตัวเลขในช่อง" & CtrlName & "เท่านั้น")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns 1 unless qd is in the excluded set for qy, and qy and qy + 5 share a rule. 2 and 7
    ''' exclude 1, 6, 3 and 8; 3 and 8 exclude 1, 6, 4 and 9; 4 and 9 exclude 2 and 7; 1 and 6
    ''' exclude 4 and 9. A qy of 5, 10 or any other value returns 0.
    ''' </summary>
    Public Function CheckGB2(ByVal qd As Integer, ByVal qy As Integer) As Integer
        Dim gb2 As Integer = 0
        Select Case qy
            Case 2
                If qd <> 1 And qd <> 6 And qd <> 3 And qd <> 8 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 7
                If qd <> 1 And qd <> 6 And qd <> 3 And qd <> 8 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 3
                If qd <> 1 And qd <> 6 And qd <> 4 And qd <> 9 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 8
                If qd <> 1 And qd <> 6 And qd <> 4 And qd <> 9 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 4
                If qd <> 2 And qd <> 7 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 9
                If qd <> 2 And qd <> 7 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 1
                If qd <> 4 And qd <> 9 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
            Case 6
                If qd <> 4 And qd <> 9 Then
                    gb2 = 1
                Else
                    gb2 = 0
                End If
        End Select
        Return gb2
    End Function

    ''' <summary>
    ''' Returns 1 when qqd + qqy is 5, 10 or 15, as with 3 and 7; qqy is reused to hold the sum.
    ''' </summary>
    Public Function CheckGB10(ByVal qqd As Integer, ByVal qqy As Integer) As Integer
        Dim qqu As Integer = 0
        qqy = qqd + qqy
        Select Case qqy
            Case 10
                qqu = 1
            Case 15
                qqu = 1
            Case 5
                qqu = 1
            Case Else
                qqu = 0
        End Select
        Return qqu
    End Function

    Public Function CheckSameGB(ByVal qdd As Integer, ByVal qyd As Integer) As Integer
        Dim qus As Integer
        If qdd = qyd Then
            qus = 1
        Else
            qus = 0
        End If
        Return qus
    End Function

    ''' <summary>
    ''' Returns 1 only when the sum is exactly 10, so 2 and 3 give 0 here though they give 1 in
    ''' CheckGB10.
    ''' </summary>
    Public Function CheckGBU10(ByVal qd2 As Integer, ByVal qy2 As Integer) As Integer
        Dim qu2 As Integer = 0
        qy2 = qd2 + qy2
        Select Case qy2
            Case 10
                qu2 = 1
            Case Else
                qu2 = 0
        End Select
        Return qu2
    End Function

    ''' <summary>
    ''' Returns 1 for the pairs 1-3, 2-4, 6-8 and 7-9 in either order, so (4, 2) gives 1 and (3, 5)
    ''' gives 0.
    ''' </summary>
    Public Function CheckGBPK(ByVal qd As Integer, ByVal qy As Integer) As Integer
        Dim qpk As Integer = 0
        If qd = 1 And qy = 3 Then qpk = 1
        If qd = 3 And qy = 1 Then qpk = 1
        If qd = 2 And qy = 4 Then qpk = 1
        If qd = 4 And qy = 2 Then qpk = 1
        If qd = 6 And qy = 8 Then qpk = 1
        If qd = 8 And qy = 6 Then qpk = 1
        If qd = 7 And qy = 9 Then qpk = 1
        If qd = 9 And qy = 7 Then qpk = 1
        Return qpk
    End Function

End Module

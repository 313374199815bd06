''' <summary>
''' Shows a set of images and "+" marks for one date and time, plus three compass directions and a
''' birth year, and updates them when the date or time changes. AfterLoad fills the date fields from
''' Form1 or from Form3's list. It then calls MainCal and Show64G, which set the eight upper and
''' lower images from Form1's image lists and four images from ImageList1. Each MenuItem1_x handler
''' picks one comparison rule. It marks with "+" which of year, month, hour and the doing, sit and
''' front directions match the day's Chi or Oong value, then calls CalYear for the birth year. The
''' handlers read shared values such as Yu, Yl, Mu, Ml, Du, db0, Hu and Hl, and write DoingD, SitD,
''' FrontD and YRB. The date and time popups copy new values back to Form1 and run the calculation
''' again.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the date and time boxes, then draws the images. Form3.SelectDateTime chooses where the
    ''' day, hour and minute come from. Month and year always come from MM and Yr.
    ''' </summary>
    Public Sub AfterLoad()
        ' Case 0 copies Form1's text boxes as they are. Case 1 builds the hour from Form3's
        ' selected list row. Any other value leaves the day, hour and minute boxes unchanged.
        Select Case Form3.SelectDateTime
            Case 0
                TextBoxMinute.Text = Form1.TextBoxMinute.Text
                TextBoxHour.Text = Form1.TextBoxHour.Text
                TextBoxDay.Text = Form1.TextBoxDay.Text
            Case 1
                ' Row 0 is skipped, so HR keeps whatever value it already had. For a later row, if
                ' that gTime entry is 7, HR becomes 6 and the hour shows as "06".
                If Form3.ListBoxTime.SelectedIndex > 0 Then
                    HR = gTime(Form3.ListBoxTime.SelectedIndex + 1) - 1
                End If
                ' A negative HR is raised to 0, so the padding below never sees a minus sign.
                If HR < 0 Then HR = 0
                TextBoxHour.Text = Trim(Str(HR))
                TextBoxMinute.Text = "00"
                If HR < 10 And HR >= 0 Then
                    TextBoxHour.Text = "0" & Trim(Str(HR))
                End If
                ' Trim removes the leading space that Str puts before a non-negative number.
                TextBoxDay.Text = Trim(Str(DD))
        End Select
        TextBoxMonth.Text = Trim(Str(MM))
        TextBoxYear.Text = Trim(Str(Yr))
        ' MainCal runs before Show64G, and the text is composed last, after all five boxes are
        ' filled.
        MainCal()
        Show64G()
        UpdateTextBoxDate()
    End Sub

    ''' <summary>
    ''' Left-pads each one-character field with "0", so hour "7" becomes "07". Fields that are empty
    ''' or already longer stay as they are. Then it builds the summary as hour:minute
    ''' day/month/year.
    ''' </summary>
    Public Sub UpdateTextBoxDate()
        If TextBoxHour.Text.Length = 1 Then TextBoxHour.Text = "0" & TextBoxHour.Text
        If TextBoxMinute.Text.Length = 1 Then TextBoxMinute.Text = "0" & TextBoxMinute.Text
        If TextBoxDay.Text.Length = 1 Then TextBoxDay.Text = "0" & TextBoxDay.Text
        If TextBoxMonth.Text.Length = 1 Then TextBoxMonth.Text = "0" & TextBoxMonth.Text
        If TextBoxYear.Text.Length = 1 Then TextBoxYear.Text = "0" & TextBoxYear.Text

        TextBoxDate.Text = TextBoxHour.Text & ":" & TextBoxMinute.Text & " " & TextBoxDay.Text _
                & "/" & TextBoxMonth.Text & "/" & TextBoxYear.Text
    End Sub

    ''' <summary>
    ''' An empty box is accepted. A non-empty box that IsNumeric rejects sets e.Cancel, so WinForms
    ''' keeps the focus in that box until the text is changed.
    ''' </summary>
    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBoxSit.Validating, _
        TextBoxFront.Validating, TextBoxDoing.Validating, TextBoxBirthYear.Validating
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        If tb.Text.Length > 0 Then
            If Not (IsNumeric(tb.Text)) Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set only by ValidateAllInputs. It is False at the start of each run and becomes True only
    ''' after all four checks pass.
    ''' </summary>
    Dim ValidateOk As Boolean

    ''' <summary>
    ''' Checks the three directions against the range 1..360 and the birth year against 1..3000. It
    ''' stops at the first field ValidateNumber rejects, so ValidateOk stays False.
    ''' </summary>
    Public Sub ValidateAllInputs()
        ValidateOk = False
        If Not (ValidateNumber("ทิศนั่ง", TextBoxSit.Text, 1, 360)) Then Exit Sub
        If Not (ValidateNumber("ทิศทำการ", TextBoxDoing.Text, 1, 360)) Then Exit Sub
        If Not (ValidateNumber("ทิศหัน", TextBoxFront.Text, 1, 360)) Then Exit Sub
        If Not (ValidateNumber("ปีเกิด", TextBoxBirthYear.Text, 1, 3000)) Then Exit Sub

        ValidateOk = True
    End Sub

    ''' <summary>
    ''' Draws the year, month, day and hour images. ShowG2 sets the upper and lower pictures first.
    ''' Then each pair goes through Check64, and the value left in m picks a 1-based image from
    ''' ImageList1. The day uses db0 here, while ShowG2 uses Dlow.
    ''' </summary>
    Public Sub Show64G()
        Dim m As Integer
        Call ShowG2()
        Call Check64(Yu, Yl, m)
        ' m is 1-based and ImageList indexes start at 0. An m of 0, or one above the image count,
        ' makes the indexer throw.
        PictureBoxM5.Image = ImageList1.Images(m - 1)
        Call Check64(Mu, Ml, m)
        PictureBoxM6.Image = ImageList1.Images(m - 1)
        Call Check64(Du, db0, m)
        PictureBoxM7.Image = ImageList1.Images(m - 1)
        Call Check64(Hu, Hl, m)
        PictureBoxM8.Image = ImageList1.Images(m - 1)
    End Sub

    ''' <summary>
    ''' Each shared value is used as a 1-based index into Form1's upper or lower image list, so each
    ''' must lie between 1 and that list's count.
    ''' </summary>
    Public Sub ShowG2()
        PictureBoxTimeUp.Image = Form1.ImageListUp.Images(Hu - 1)
        PictureBoxTimeLo.Image = Form1.ImageListLow.Images(Hl - 1)
        PictureBoxDayUp.Image = Form1.ImageListUp.Images(Du - 1)
        PictureBoxDayLo.Image = Form1.ImageListLow.Images(Dlow - 1)
        PictureBoxMonthUp.Image = Form1.ImageListUp.Images(Mu - 1)
        PictureBoxMonthLo.Image = Form1.ImageListLow.Images(Ml - 1)
        PictureBoxYearUp.Image = Form1.ImageListUp.Images(Yu - 1)
        PictureBoxYearLo.Image = Form1.ImageListLow.Images(Yl - 1)
    End Sub

    ''' <summary>
    ''' The eight arguments are four pairs in the order year, month, day, hour, as the callers pass
    ''' them. It compares the day's Chi value with the year's, month's and hour's through CheckGB2.
    ''' Each result is added to x, which is ByRef, so the caller gets the sum. U5, U6 and U8 get "+"
    ''' for a result of 1 and are cleared otherwise.
    ''' </summary>
    Public Sub ShowGBqiCal(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByRef x As Integer)
        Dim nu, n As Integer
        ' The first lookup seeds all four Chi and Oong slots with the year's values. The later
        ' lookups overwrite the month, day and hour slots, and only the year's keep this value.
        Call Check64(a, b, n)
        Dim Y1C, M2C, D3C, H4C As Integer
        Y1C = Val(Chi(n)) : M2C = Val(Chi(n))
        D3C = Val(Chi(n)) : H4C = Val(Chi(n))
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n)) : M2O = Val(Oong(n))
        D3O = Val(Oong(n)) : H4O = Val(Oong(n))
        Call Check64(c, d, n)
        M2C = Val(Chi(n)) : M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3C = Val(Chi(n)) : D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4C = Val(Chi(n)) : H4O = Val(Oong(n))

        ' x is reset before summing, so the caller's earlier count is dropped.
        x = 0
        nu = CheckGB2(D3C, Y1C) : x += nu
        If nu = 1 Then TextBoxU5.Text = "+" Else TextBoxU5.Text = ""
        nu = 0
        nu = CheckGB2(D3C, M2C) : x += nu
        If nu = 1 Then TextBoxU6.Text = "+" Else TextBoxU6.Text = ""
        nu = 0
        nu = CheckGB2(D3C, H4C) : x += nu
        If nu = 1 Then TextBoxU8.Text = "+" Else TextBoxU8.Text = ""
    End Sub

    ''' <summary>
    ''' Scores the birth year against the day. The year, minus 546, is split with Mod 10 and Mod 12
    ''' into a Zu/Zl pair, and Check64 turns that pair into n. by chooses the rule and the Chi or
    ''' Oong values it compares. displayY 0 draws nothing. 1 puts the label in T1 and a mark in U1.
    ''' 2 puts the label in U1 and a mark in L1.
    ''' </summary>
    Public Sub CalYear(ByVal by As Short, ByVal displayY As Short)
        Dim n, x As Integer
        Call Check64(Du, db0, n)
        Dim Y3C, D3C As Integer
        D3C = Val(Chi(n))
        Dim D3O As Integer
        D3O = Val(Oong(n))
        Dim Zu, Zl As Integer
        ' Worked example: a birth year of 2530 gives 2530 - 3 - 543 = 1984. Then 1984 Mod 10 = 4
        ' and 1984 Mod 12 = 4, so Zu = 4 and Zl = 4.
        Zu = Val(TextBoxBirthYear.Text) - 3 - 543
        ' A birth year shorter than four characters, including an empty box, leaves the images,
        ' marks and YRB unchanged.
        If Len(TextBoxBirthYear.Text) = 0 Or Len(TextBoxBirthYear.Text) < 4 Then Exit Sub
        Zl = Zu
        Zu = Zu Mod 10
        Zl = Zl Mod 12
        ' A remainder of 0 stands for the last value, so the results stay 1-based. For example,
        ' 2536 gives 1990: Mod 10 is 0, so Zu = 10, and Mod 12 is 10, so Zl = 10.
        If Zu = 0 Then Zu = 10
        If Zl = 0 Then Zl = 12
        Dim sumx As Integer
        sumx = 0
        Call Check64(Zu, Zl, n)
        ' Zu and Zl pick 1-based images from Form1's lists, and n picks one from ImageList1. The
        ' label goes in T1 for mode 1 and in U1 for mode 2.
        If displayY <> 0 Then
            PictureBoxY2Up.Image = Form1.ImageListUp.Images(Zu - 1)
            PictureBoxY2Lo.Image = Form1.ImageListLow.Images(Zl - 1)
            If displayY = 1 Then
                TextBoxT1.Text = "ปี"
            Else
                TextBoxU1.Text = "ปี"
            End If
            PictureBoxM1.Image = ImageList1.Images(n - 1)
        End If
        ' Cases 1 to 3 and 7 compare the year's Chi with the day's Chi. Cases 4 to 6 compare the
        ' year's Oong with the day's Oong. A by outside 1..7 leaves x and Y3C at 0.
        Select Case by
            Case 1
                Y3C = Val(Chi(n))
                x = CheckGB2(Y3C, D3C)
            Case 2
                Y3C = Val(Chi(n))
                x = CheckGB10(Y3C, D3C)
            Case 3
                Y3C = Val(Chi(n))
                x = CheckSameGB(Y3C, D3C)
            Case 4
                Y3C = Val(Oong(n))
                x = CheckGBU10(Y3C, D3O)
            Case 5
                Y3C = Val(Oong(n))
                x = CheckSameGB(Y3C, D3O)
            Case 6
                Y3C = Val(Oong(n))
                x = CheckGBPK(Y3C, D3O)
            ' Case 7 adds the three Chi rule results, so any single match gives x >= 1.
            Case 7
                Y3C = Val(Chi(n))
                x = CheckGB2(Y3C, D3C) : sumx += x
                x = CheckGB10(Y3C, D3C) : sumx += x
                x = CheckSameGB(Y3C, D3C)
                x += sumx
        End Select

        ' A mark is written only for a positive score. The target box depends on displayY, and
        ' mode 0 writes no mark.
        If x >= 1 And displayY = 1 Then TextBoxU1.Text = "+"
        If x >= 1 And displayY = 2 Then TextBoxL1.Text = "+"
        by = x
        ' YRB gets the year's Chi or Oong value used by the chosen rule. For a by outside 1..7
        ' that value is 0.
        YRB = Y3C
    End Sub

    ''' <summary>
    ''' Works like ShowGBqiCal but compares with CheckGB10. It only sets "+" and never clears U5, U6
    ''' or U8, so marks already there stay.
    ''' </summary>
    Public Sub ShowGBqi10(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByVal xx As Short)
        Dim nu, n As Integer
        Call Check64(a, b, n)
        Dim Y1C, M2C, D3C, H4C As Integer
        Y1C = Val(Chi(n)) : M2C = Val(Chi(n))
        D3C = Val(Chi(n)) : H4C = Val(Chi(n))
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n)) : M2O = Val(Oong(n))
        D3O = Val(Oong(n)) : H4O = Val(Oong(n))
        Call Check64(c, d, n)
        M2C = Val(Chi(n)) : M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3C = Val(Chi(n)) : D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4C = Val(Chi(n)) : H4O = Val(Oong(n))

        ' xx is ByVal, so this sum stays inside the call.
        xx = 0
        nu = CheckGB10(D3C, Y1C) : xx += nu
        If nu = 1 Then TextBoxU5.Text = "+"
        nu = 0
        nu = CheckGB10(D3C, M2C) : xx += nu
        If nu = 1 Then TextBoxU6.Text = "+"
        nu = 0
        nu = CheckGB10(D3C, H4C) : xx += nu
        If nu = 1 Then TextBoxU8.Text = "+"
    End Sub

    Public Sub ShowGBsameQi(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByVal xx As Short)
        Dim nu, n As Integer
        Call Check64(a, b, n)
        Dim Y1C, M2C, D3C, H4C As Integer
        Y1C = Val(Chi(n)) : M2C = Val(Chi(n))
        D3C = Val(Chi(n)) : H4C = Val(Chi(n))
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n)) : M2O = Val(Oong(n))
        D3O = Val(Oong(n)) : H4O = Val(Oong(n))
        Call Check64(c, d, n)
        M2C = Val(Chi(n)) : M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3C = Val(Chi(n)) : D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4C = Val(Chi(n)) : H4O = Val(Oong(n))

        xx = 0
        nu = CheckSameGB(D3C, Y1C) : xx += nu
        If nu = 1 Then TextBoxU5.Text = "+"
        nu = 0
        nu = CheckSameGB(D3C, M2C) : xx += nu
        If nu = 1 Then TextBoxU6.Text = "+"
        nu = 0
        nu = CheckSameGB(D3C, H4C) : xx += nu
        If nu = 1 Then TextBoxU8.Text = "+"
    End Sub

    ''' <summary>
    ''' Compares the day's Oong value with the year's, month's and hour's through CheckGBU10, and
    ''' marks the lower row L5, L6 and L8. It only sets marks and never clears them.
    ''' </summary>
    Public Sub ShowGBOong10(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByVal xx As Short)
        Dim nu, n As Integer
        Call Check64(a, b, n)
        Dim Y1C, M2C, D3C, H4C As Integer
        Y1C = Val(Chi(n)) : M2C = Val(Chi(n))
        D3C = Val(Chi(n)) : H4C = Val(Chi(n))
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n)) : M2O = Val(Oong(n))
        D3O = Val(Oong(n)) : H4O = Val(Oong(n))
        Call Check64(c, d, n)
        M2C = Val(Chi(n)) : M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3C = Val(Chi(n)) : D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4C = Val(Chi(n)) : H4O = Val(Oong(n))

        xx = 0
        nu = CheckGBU10(D3O, Y1O) : xx += nu
        If nu = 1 Then TextBoxL5.Text = "+"
        nu = 0
        nu = CheckGBU10(D3O, M2O) : xx += nu
        If nu = 1 Then TextBoxL6.Text = "+"
        nu = 0
        nu = CheckGBU10(D3O, H4O) : xx += nu
        If nu = 1 Then TextBoxL8.Text = "+"
    End Sub

    Public Sub ShowGBsameOong(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByVal xx As Short)

        Dim nu, n As Integer
        Call Check64(a, b, n)
        Dim Y1C, M2C, D3C, H4C As Integer
        Y1C = Val(Chi(n)) : M2C = Val(Chi(n))
        D3C = Val(Chi(n)) : H4C = Val(Chi(n))
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n)) : M2O = Val(Oong(n))
        D3O = Val(Oong(n)) : H4O = Val(Oong(n))
        Call Check64(c, d, n)
        M2C = Val(Chi(n)) : M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3C = Val(Chi(n)) : D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4C = Val(Chi(n)) : H4O = Val(Oong(n))

        xx = 0
        nu = CheckSameGB(D3O, Y1O) : xx += nu
        If nu = 1 Then TextBoxL5.Text = "+"
        nu = 0
        nu = CheckSameGB(D3O, M2O) : xx += nu
        If nu = 1 Then TextBoxL6.Text = "+"
        nu = 0
        nu = CheckSameGB(D3O, H4O) : xx += nu
        If nu = 1 Then TextBoxL8.Text = "+"
    End Sub

    ''' <summary>
    ''' Looks up only Oong values, one per pair. The comparison is CheckGBPK against the day's Oong
    ''' value, and matches go to L5, L6 and L8.
    ''' </summary>
    Public Sub ShowGBOongPK(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, _
                          ByVal f As Integer, ByVal g As Integer, ByVal h As Integer, ByVal xx As Short)

        Dim nu, n As Integer
        Call Check64(a, b, n)
        Dim Y1O, M2O, D3O, H4O As Integer
        Y1O = Val(Oong(n))
        Call Check64(c, d, n)
        M2O = Val(Oong(n))
        Call Check64(e, f, n)
        D3O = Val(Oong(n))
        Call Check64(g, h, n)
        H4O = Val(Oong(n))

        xx = 0
        nu = CheckGBPK(D3O, Y1O) : xx += nu
        If nu = 1 Then TextBoxL5.Text = "+"
        nu = 0
        nu = CheckGBPK(D3O, M2O) : xx += nu
        If nu = 1 Then TextBoxL6.Text = "+"
        nu = 0
        nu = CheckGBPK(D3O, H4O) : xx += nu
        If nu = 1 Then TextBoxL8.Text = "+"
    End Sub

    ''' <summary>
    ''' Blanks the "+" boxes in the L and U rows and the labels in T1 to T4. Each MenuItem1_x
    ''' handler calls this first, so no mark from an earlier rule remains.
    ''' </summary>
    Public Sub clearText()

        TextBoxL1.Text = "" : TextBoxL2.Text = "" : TextBoxL3.Text = "" : TextBoxL4.Text = ""
        TextBoxL5.Text = "" : TextBoxL6.Text = "" : TextBoxL7.Text = "" : TextBoxL8.Text = ""
        TextBoxU1.Text = "" : TextBoxU2.Text = "" : TextBoxU3.Text = "" : TextBoxU4.Text = ""
        TextBoxU5.Text = "" : TextBoxU6.Text = "" : TextBoxU8.Text = ""
        TextBoxT1.Text = "" : TextBoxT2.Text = "" : TextBoxT3.Text = "" : TextBoxT4.Text = ""
    End Sub

    ''' <summary>
    ''' The flow shared by all MenuItem1_x handlers: clear, then compare year, month and hour with
    ''' the day. Then fill the front direction from the sit direction. Then score doing, sit and
    ''' front, each skipped by GoTo when its box is empty. Finally score the birth year.
    ''' </summary>
    Private Sub MenuItem1_1_Click(ByVal sender As Object, ByVal evt As System.EventArgs) Handles MenuItem1_1.Click
        clearText()
        TextBoxMsg.Text = "ชี่ ธาตุสัมพันธ์  (ให้กำเนิด,พิฆาต)"

        Dim a, Zday, Zdaytop, Dl, DirQi As Integer
        Dim t As Double
        Dim nsum As Integer
        ' Only this call and ShowGBqiCal in MenuItem1_4 change nsum, because x is ByRef here.
        Call ShowGBqiCal(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)

        Zdaytop = Val(Chi(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        ' Front is set to the opposite of sit, wrapped to 0..359. Example: sit 270 gives 450,
        ' Int(450/360) = 1, so front is 90. Sit 90 gives 270 and stays 270. The value read from
        ' TextBoxFront is replaced.
        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360
        ' The typed front value is overwritten only when sit has text. Str leaves a leading space,
        ' which Val skips when the box is read below.
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        ' Without a doing direction, control jumps straight to the sit block, so T2, U2,
        ' PictureBoxM2 and DoingD stay unchanged.
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        ' 5.625 = 360 / 64, so each direction sector is 5.625 degrees wide. Example: 100 degrees
        ' gives Int(17.78) + 1 = 18, and image index 17. Mod 64 brings 360 degrees, north again,
        ' back to sector 1, so Dl stays within 1..64 to match ImageList1.
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        DoingD = DirQi
        ' The direction sector's Chi value is compared with the day's Chi value. A result of 1
        ' marks U2 and counts toward nsum.
        a = CheckGB2(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU2.Text = "+"
            nsum += 1
        End If
' The sit block uses the same 5.625-degree sectors and stores its Chi value in SitD.
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        SitD = DirQi
        a = CheckGB2(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU4.Text = "+"
            nsum += 1
        End If
' The front block reads the box after the code above may have overwritten it, so a filled sit
' always decides the front sector.
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        FrontD = DirQi
        a = CheckGB2(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU3.Text = "+"
            nsum += 1
        End If

13:
        ' Mode 1 scores the birth year with CheckGB2 and draws it with the label in T1 and a "+"
        ' in U1.
        Call CalYear(1, 1)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same flow as MenuItem1_1, using CheckGB10 for every comparison. nsum is Short here, and
    ''' ShowGBqi10 does not change it.
    ''' </summary>
    Private Sub MenuItem1_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_2.Click
        clearText()
        TextBoxMsg.Text = "ชี่สัมพันธ์ 5,10,15"
        Dim a, Zday, Zdaytop, Dl, DirQi As Integer
        Dim t As Double
        Dim nsum As Short
        Call ShowGBqi10(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)

        Zdaytop = Val(Chi(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำการ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        DoingD = DirQi
        a = CheckGB10(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then GoTo front
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))

        SitD = DirQi

        a = CheckGB10(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))
        FrontD = DirQi

        a = CheckGB10(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU3.Text = "+"
            nsum += 1
        End If

13:
        ' Mode 2 scores the birth year with CheckGB10.
        Call CalYear(2, 1)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same flow, using CheckSameGB on Chi values. CalYear mode 3 uses the same rule for the birth
    ''' year.
    ''' </summary>
    Private Sub MenuItem1_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_3.Click
        clearText()
        TextBoxMsg.Text = "ชี่เดียวกัน"

        Dim a, Zday, Zdaytop, Dl, DirQi As Integer
        Dim t As Double
        Dim nsum As Integer
        Call ShowGBsameQi(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)

        Zdaytop = Val(Chi(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360

        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำการ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        DoingD = DirQi
        a = CheckSameGB(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))
        SitD = DirQi

        a = CheckSameGB(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))
        FrontD = DirQi

        a = CheckSameGB(DirQi, Zdaytop)
        If a = 1 Then
            TextBoxU3.Text = "+"
            nsum += 1
        End If

13:
        Call CalYear(3, 1)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Combines the three Chi rules. A direction or date part gets "+" when any of CheckGB2,
    ''' CheckGB10 or CheckSameGB returns a positive value.
    ''' </summary>
    Private Sub MenuItem1_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_4.Click
        clearText()
        TextBoxMsg.Text = " ชี่ ทุกๆความสัมพันธ์"

        Dim a, b, Zday, Zdaytop, Dl, DirQi As Integer
        Dim t As Double
        Dim nsum As Integer
        ' ShowGBqiCal runs first because it clears U5, U6 and U8 when it finds no match. The two
        ' later calls only add marks, so a box ends up marked if any of the three rules matched.
        Call ShowGBqiCal(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call ShowGBqi10(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call ShowGBsameQi(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)
        Zdaytop = Val(Chi(Zday))
        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180

        b2 = b2 - Int(b2 / 360) * 360
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Trim(Str(b2))
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirQi = Val(Chi(Dl))
        DoingD = DirQi
        a = CheckGB2(DirQi, Zdaytop)
        ' b starts at 0 from its Dim. It is reset before the sit and front blocks so each
        ' direction is scored by itself.
        b += a
        a = CheckGB10(DirQi, Zdaytop)
        b += a
        a = CheckSameGB(DirQi, Zdaytop)
        b += a
        If b >= 1 Then
            TextBoxU2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))
        SitD = DirQi

        ' If the doing block was skipped, b is already 0. The reset matters when doing ran.
        b = 0
        a = CheckGB2(DirQi, Zdaytop)
        b += a
        a = CheckGB10(DirQi, Zdaytop)
        b += a
        a = CheckSameGB(DirQi, Zdaytop)
        b += a
        If b >= 1 Then
            TextBoxU4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirQi = Val(Chi(Dl))
        Zdaytop = Val(Chi(Zday))
        FrontD = DirQi

        b = 0
        a = CheckGB2(DirQi, Zdaytop)
        b += a
        a = CheckGB10(DirQi, Zdaytop)
        b += a
        a = CheckSameGB(DirQi, Zdaytop)
        b += a
        If b >= 1 Then
            TextBoxU3.Text = "+"
            nsum += 1
        End If

13:
        ' Mode 7 adds the same three Chi rules for the birth year.
        Call CalYear(7, 1)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Scores the directions by their Oong values against the day's Oong value Zl, using
    ''' CheckGBU10, and marks L2, L4 and L3. Zu is read here but is not used below.
    ''' </summary>
    Private Sub MenuItem1_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_5.Click
        clearText()
        TextBoxMsg.Text = "ยุคสัมพันธ์  10"
        Dim a, Zday, Dl, DirOong As Integer
        Dim t As Double
        Dim nsum As Short
        Call ShowGBOong10(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)
        Dim Zu, Zl As Integer
        ' Check64 turns the day pair Du/db0 into one index. Both table lookups use that index.
        Zu = Val(Chi(Zday))
        Zl = Val(Oong(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        DoingD = DirOong
        a = CheckGBU10(DirOong, Zl)
        If a = 1 Then
            TextBoxL2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        SitD = DirOong

        a = CheckGBU10(DirOong, Zl)
        If a = 1 Then
            TextBoxL4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        FrontD = DirOong

        a = CheckGBU10(DirOong, Zl)
        If a = 1 Then
            TextBoxL3.Text = "+"
            nsum += 1
        End If

13:
        ' Mode 4 compares Oong values, and displayY 2 puts the label in U1 and any mark in L1.
        Call CalYear(4, 2)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same Oong flow as MenuItem1_5, but every comparison is CheckSameGB against Zl.
    ''' </summary>
    Private Sub MenuItem1_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_6.Click
        clearText()
        TextBoxMsg.Text = "ยุคเดียวกัน"
        Dim a, Zday, Zdaytop, Dl, DirOong As Integer
        Dim t As Double
        Dim nsum As Short
        Call ShowGBsameOong(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)

        Dim Zl As Integer
        ' Zl holds the day's Oong value. CheckSameGB below uses it for every direction.
        Zl = Val(Oong(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        Zdaytop = Val(Chi(Zday))
        DirOong = Val(Oong(Dl))
        DoingD = DirOong
        a = CheckSameGB(DirOong, Zl)
        If a = 1 Then
            TextBoxL2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        SitD = DirOong

        a = CheckSameGB(DirOong, Zl)
        If a = 1 Then
            TextBoxL4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        FrontD = DirOong

        a = CheckSameGB(DirOong, Zl)
        If a = 1 Then
            TextBoxL3.Text = "+"
            nsum += 1
        End If

13:
        Call CalYear(5, 2)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same Oong flow, using CheckGBPK. CalYear mode 6 applies the same rule to the birth year.
    ''' </summary>
    Private Sub MenuItem1_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1_7.Click
        clearText()
        TextBoxMsg.Text = "ยุคคู่ภาคี"

        Dim a, Zday, Zdaytop, Zdaylow, Dl, DirOong As Integer
        Dim t As Double
        Dim nsum As Integer
        Call ShowGBOongPK(Yu, Yl, Mu, Ml, Du, db0, Hu, Hl, nsum)
        Call Check64(Du, db0, Zday)

        Zdaytop = Val(Chi(Zday))
        Zdaylow = Val(Oong(Zday))

        Dim b1, b2 As Integer
        b1 = Val(TextBoxSit.Text)
        b2 = Val(TextBoxFront.Text)

        b2 = b1 + 180
        b2 = b2 - Int(b2 / 360) * 360
        If Len(TextBoxSit.Text) <> 0 Then TextBoxFront.Text = Str(b2)
        t = Val(TextBoxDoing.Text)
        If Len(TextBoxDoing.Text) = 0 Then
            GoTo sit
        End If
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT2.Text = "ทำ"
        PictureBoxM2.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        DoingD = DirOong
        ' CheckGBPK compares the direction's Oong value with the day's Oong value. Matches go to
        ' the lower row (L2 to L4), as in the other ยุค rules.
        a = CheckGBPK(DirOong, Zdaylow)
        If a = 1 Then
            TextBoxL2.Text = "+"
            nsum += 1
        End If
sit:
        If Len(TextBoxSit.Text) = 0 Then
            GoTo front
        End If
        TextBoxT4.Text = "นั่ง"
        t = Val(TextBoxSit.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        PictureBoxM4.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        SitD = DirOong

        a = CheckGBPK(DirOong, Zdaylow)
        If a = 1 Then
            TextBoxL4.Text = "+"
            nsum += 1
        End If
front:
        If Len(TextBoxFront.Text) = 0 Then GoTo 13
        t = Val(TextBoxFront.Text)
        Dl = Int(t / 5.625) Mod 64 + 1
        TextBoxT3.Text = "หัน"
        PictureBoxM3.Image = ImageList1.Images(Dl - 1)
        DirOong = Val(Oong(Dl))
        FrontD = DirOong

        a = CheckGBPK(DirOong, Zdaylow)
        If a = 1 Then
            TextBoxL3.Text = "+"
            nsum += 1
        End If

13:
        Call CalYear(6, 2)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each MenuItem2_x stores its code in DirectionA before showing Form3: 1, 2 and 3 for these
    ''' three items and 0 for MenuItem2_4.
    ''' </summary>
    Private Sub MenuItem2_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2_1.Click
        DirectionA = 1
        Form3.Show()
    End Sub

    Private Sub MenuItem2_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2_2.Click
        DirectionA = 2
        Form3.Show()
    End Sub

    Private Sub MenuItem2_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2_3.Click
        DirectionA = 3
        Form3.Show()
    End Sub

    Private Sub MenuItem2_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2_4.Click
        DirectionA = 0
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Opens the date popup at PopupLocation. It preselects the calendar from the boxes,
    ''' subtracting 543 from the year shown to get the calendar year. A day that does not exist in
    ''' that month makes the Date constructor throw.
    ''' </summary>
    Private Sub ButtonDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDay.Click
        PanelSelectDate.Location = PopupLocation
        PanelSelectDate.Visible = True
        PanelSelectDate.BringToFront()
        If TextBoxYear.Text <> "" And TextBoxMonth.Text <> "" And TextBoxDay.Text <> "" And IsNumeric(TextBoxDay.Text) _
           And IsNumeric(TextBoxMonth.Text) And IsNumeric(TextBoxMinute.Text) Then
            Dim TempDate As Date
            TempDate = New Date(Integer.Parse(TextBoxYear.Text) - 543, Integer.Parse(TextBoxMonth.Text), Integer.Parse(TextBoxDay.Text))
            MonthCalendar1.SelectionStart = TempDate
            MonthCalendar1.SelectionEnd = TempDate
        End If
    End Sub

    ''' <summary>
    ''' Loads the current hour and minute into the spinners before showing the popup. A value
    ''' outside a spinner's Minimum and Maximum makes the Value setter throw.
    ''' </summary>
    Private Sub ButtonTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTime.Click
        PanelSelectTime.Location = PopupLocation
        If TextBoxHour.Text <> "" And IsNumeric(TextBoxHour.Text) Then
            NumericUpDownHour.Value = Integer.Parse(TextBoxHour.Text)
        End If
        If TextBoxMinute.Text <> "" And IsNumeric(TextBoxMinute.Text) Then
            NumericUpDownMin.Value = Integer.Parse(TextBoxMinute.Text)
        End If
        PanelSelectTime.Visible = True
        PanelSelectTime.BringToFront()
    End Sub

    ''' <summary>
    ''' Reads day, month, year and minute into DD, MM, Yr and MN before MainCal and Show64G run. The
    ''' hour box is not read here. An empty or non-numeric box makes Integer.Parse throw.
    ''' </summary>
    Private Sub ButtonCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCal.Click
        DD = Integer.Parse(TextBoxDay.Text)
        MM = Integer.Parse(TextBoxMonth.Text)
        Yr = Integer.Parse(TextBoxYear.Text)
        MN = Integer.Parse(TextBoxMinute.Text)
        MainCal()
        Show64G()
    End Sub

    ''' <summary>
    ''' Takes the date picked on the calendar and adds 543 back to the year for display. Then it
    ''' pads and composes the text, copies the fields to Form1, and draws the images again.
    ''' </summary>
    Private Sub ButtonDateSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDateSelect.Click
        PanelSelectDate.Visible = False
        TextBoxDay.Text = MonthCalendar1.SelectionStart.Day.ToString
        TextBoxMonth.Text = MonthCalendar1.SelectionStart.Month.ToString
        TextBoxYear.Text = Str(MonthCalendar1.SelectionStart.Year + 543)
        ' Padding runs before the copy to Form1, so Form1 receives a day like "05" and not "5".
        UpdateTextBoxDate()
        UpdateFieldOnForm1()
        MainCal()
        Show64G()
    End Sub

    ''' <summary>
    ''' FillVariable is called only after all five boxes have been copied to Form1.
    ''' </summary>
    Private Sub UpdateFieldOnForm1()
        Form1.TextBoxDay.Text = TextBoxDay.Text
        Form1.TextBoxMonth.Text = TextBoxMonth.Text
        Form1.TextBoxYear.Text = TextBoxYear.Text
        Form1.TextBoxHour.Text = TextBoxHour.Text
        Form1.TextBoxMinute.Text = TextBoxMinute.Text
        Form1.FillVariable()
    End Sub

    Private Sub ButtonDateCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDateCancel.Click
        PanelSelectDate.Visible = False
    End Sub

    ''' <summary>
    ''' Same order as ButtonDateSelect: pad first, copy to Form1, then recalculate.
    ''' </summary>
    Private Sub ButtonTimeSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTimeSelect.Click
        PanelSelectTime.Visible = False
        TextBoxHour.Text = NumericUpDownHour.Value.ToString
        TextBoxMinute.Text = NumericUpDownMin.Value.ToString

        UpdateTextBoxDate()
        UpdateFieldOnForm1()
        MainCal()
        Show64G()
    End Sub

    Private Sub ButtonTimeCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTimeCancel.Click
        PanelSelectTime.Visible = False
    End Sub

    ''' <summary>
    ''' Hide keeps this instance and its box values for the next time it is shown. Form1.DoCal then
    ''' runs on Form1's fields.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Me.Hide()
        Form1.DoCal()
    End Sub

    ''' <summary>
    ''' Selects the whole text when a direction or birth-year box gets focus, so typing replaces the
    ''' old value.
    ''' </summary>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSit.GotFocus, _
       TextBoxFront.GotFocus, TextBoxDoing.GotFocus, TextBoxBirthYear.GotFocus
        Dim tb As TextBox = CType(sender, TextBox)
        tb.SelectAll()
    End Sub

End Class

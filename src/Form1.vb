' Collects a birth date with a Buddhist-era year, a birth time and a sex, then runs a fixed chain
' of calculations and shows the results as stem and branch images and as age numbers. The
' calculate button and the sex buttons go through ValidateAllInputs before DoCal, while the clock
' and the two picker panels call DoCal directly. DoCal parses the boxes into module-level
' variables, and MainCal, AgingStar and the three Show methods then read and write that shared
' state, so their order matters. The Load handler must fill the lookup tables before any
' calculation runs.
Partial Public Class Form1

    ''' <summary>
    ''' Set only by ValidateAllInputs, and read right after it by the calculate and sex-button
    ''' handlers to decide whether to run DoCal.
    ''' </summary>
    Private ValidateOk As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Load, AddressOf Form1_Load
    End Sub

    ''' <summary>
    ''' Fills the module's tables. gon and ji hold the ten stems and twelve branches from 1. Chi and
    ''' Oong hold, for each of the 64 compass sectors of 5.625 degrees clockwise from north, the
    ''' early-heaven number of the sign's upper trigram and of the trigram compared line by line.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        PI = Math.PI
        PI2 = 2 * PI
        Const Stems As String = "甲乙丙丁戊己庚辛壬癸"
        Const Branches As String = "子丑寅卯辰巳午未申酉戌亥"
        Const ChiRing As String = "1672834916728349167283491672834994382761943827619438276194382761"
        Const OongRing As String = "8349167238946127498372169438276183491672389461274983721694382761"
        Dim k As Integer
        For k = 1 To 10
            gon(k) = Mid(Stems, k, 1)
        Next
        For k = 1 To 12
            ji(k) = Mid(Branches, k, 1)
        Next
        For k = 1 To 64
            Chi(k) = Mid(ChiRing, k, 1)
            Oong(k) = Mid(OongRing, k, 1)
        Next
        ' Index 0 is padding, so a month number from 1 to 12 indexes its day count directly.
        DinM = New Integer() {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
        ' Both picker panels open at this same point on the form.
        PopupLocation = New Point(28, 20)
    End Sub

    ' The main entry point for the application.

    Public Shared Sub Main()
        ' Runs the default instance, whose constructor attaches the Load handler that fills the
        ' tables.
        Application.Run(My.Forms.Form1)

    End Sub


    Private Sub ButtonNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNow.Click
        Dim D2 As DateTime = DateTime.Now

        TextBoxDay.Text = D2.Day.ToString
        If TextBoxDay.Text.Length = 1 Then TextBoxDay.Text = "0" & TextBoxDay.Text
        TextBoxMonth.Text = D2.Month.ToString
        If TextBoxMonth.Text.Length = 1 Then TextBoxMonth.Text = "0" & TextBoxMonth.Text
        ' The year box holds the Buddhist era, which is the Gregorian year plus 543; for example,
        ' 2024 becomes 2567. Str puts a leading space before a positive number, and Integer.Parse
        ' accepts that space.
        Me.TextBoxYear.Text = Str(D2.Year + 543)

        TextBoxHour.Text = D2.Hour.ToString
        If TextBoxHour.Text.Length = 1 Then TextBoxHour.Text = "0" & TextBoxHour.Text
        TextBoxMinute.Text = D2.Minute.ToString
        If TextBoxMinute.Text.Length = 1 Then TextBoxMinute.Text = "0" & TextBoxMinute.Text
        ' Clock values are always in range, so this skips ValidateAllInputs.
        DoCal()
    End Sub

    Private Sub ButtonDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDay.Click
        PanelSelectDate.Location = PopupLocation
        PanelSelectDate.Visible = True
        PanelSelectDate.BringToFront()

        ' These conditions are joined with And, so every test runs even after one fails; the Try
        ' below still catches dates that do not exist.
        If TextBoxYear.Text <> "" And TextBoxMonth.Text <> "" And TextBoxDay.Text <> "" And IsNumeric(TextBoxDay.Text) And IsNumeric(TextBoxMonth.Text) And IsNumeric(TextBoxYear.Text) Then
            ' Converts the Buddhist year back to Gregorian by subtracting 543. Boxes that make no
            ' date, such as 31/02 or a day of 1.5, leave the calendar as it was.
            Try
                Dim TempDate As New DateTime(Integer.Parse(TextBoxYear.Text) - 543, Integer.Parse(TextBoxMonth.Text), Integer.Parse(TextBoxDay.Text))
                MonthCalendar1.SelectionStart = TempDate
                MonthCalendar1.SelectionEnd = TempDate
            Catch ex As ArgumentOutOfRangeException
            Catch ex As FormatException
            End Try
        End If
    End Sub

    Private Sub ButtonCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCal.Click
        ValidateAllInputs()
        If ValidateOk Then DoCal()


    End Sub

    ''' <summary>
    ''' FillVariable must run first because MainCal works from the parsed values. AgingStar must
    ''' fill lb and ls before ShowMiddle draws them. ButtonGo is enabled only after a full pass, so
    ''' the second form opens only once results exist.
    ''' </summary>
    Sub DoCal()
        FillVariable()

        MainCal()
        ShowTop()
        AgingStar()
        ShowMiddle()
        ShowAgeNum()
        ButtonGo.Enabled = True
    End Sub

    Sub FillVariable()
        If RadioButtonMale.Checked = True Then
            ' Any state other than male, including no choice at all, gives -1.
            GEN = 1
        Else
            GEN = -1
        End If

        DD = Integer.Parse(TextBoxDay.Text)
        MM = Integer.Parse(TextBoxMonth.Text)
        Yr = Integer.Parse(TextBoxYear.Text)
        MN = Integer.Parse(TextBoxMinute.Text)
    End Sub


    Private Sub ButtonDateSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDateSelect.Click
        PanelSelectDate.Visible = False
        ' Day and month are written without a leading zero here, unlike the clock button; the
        ' Validating handler pads them only when a box loses focus.
        TextBoxDay.Text = MonthCalendar1.SelectionStart.Day.ToString
        TextBoxMonth.Text = MonthCalendar1.SelectionStart.Month.ToString
        TextBoxYear.Text = Str(MonthCalendar1.SelectionStart.Year + 543)
        DoCal()
    End Sub

    Private Sub ButtonDateCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDateCancel.Click
        PanelSelectDate.Visible = False
    End Sub

    Private Sub ButtonTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTime.Click
        PanelSelectTime.Location = PopupLocation
        ' A box that holds no whole number within the picker's range leaves the picker as it was.
        Dim n As Integer
        ' And does not short-circuit, so the range test also runs after a failed parse, when n is
        ' 0; the failed parse alone is enough to keep the picker unchanged.
        If Integer.TryParse(TextBoxHour.Text, n) And n >= NumericUpDownHour.Minimum And n <= NumericUpDownHour.Maximum Then
            NumericUpDownHour.Value = n
        End If
        If Integer.TryParse(TextBoxMinute.Text, n) And n >= NumericUpDownMin.Minimum And n <= NumericUpDownMin.Maximum Then
            NumericUpDownMin.Value = n
        End If
        PanelSelectTime.Visible = True
        PanelSelectTime.BringToFront()
    End Sub

    Private Sub ButtonTimeSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTimeSelect.Click
        PanelSelectTime.Visible = False
        ' Value is a Decimal, so 7 is written as "7" with no padding.
        TextBoxHour.Text = NumericUpDownHour.Value.ToString
        TextBoxMinute.Text = NumericUpDownMin.Value.ToString
        DoCal()
    End Sub

    Private Sub ButtonTimeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTimeCancel.Click
        PanelSelectTime.Visible = False
    End Sub

    Private Sub ShowTop()
        ' ImageList indexes start at 0 while the computed numbers start at 1, hence each minus 1.
        ' A value outside the list's range throws here.
        PictureBoxTimeUp.Image = ImageListUp.Images(Hu - 1)
        PictureBoxTimeLo.Image = ImageListLow.Images(Hl - 1)

        PictureBoxDayUp.Image = ImageListUp.Images(Du - 1)
        PictureBoxDayLo.Image = ImageListLow.Images(Dlow - 1)

        PictureBoxMonthUp.Image = ImageListUp.Images(Mu - 1)
        PictureBoxMonthLo.Image = ImageListLow.Images(Ml - 1)

        PictureBoxYearUp.Image = ImageListUp.Images(Yu - 1)
        PictureBoxYearLo.Image = ImageListLow.Images(Yl - 1)
    End Sub


    Private Sub ShowMiddle()
        ' The ls values run from 1 to 10 and pick from the upper list. The lb values run from 1 to
        ' 12 and pick from the lower list.
        PictureBoxLS1.Image = ImageListUp.Images(ls(1) - 1)
        PictureBoxLS2.Image = ImageListUp.Images(ls(2) - 1)
        PictureBoxLS3.Image = ImageListUp.Images(ls(3) - 1)
        PictureBoxLS4.Image = ImageListUp.Images(ls(4) - 1)
        PictureBoxLS5.Image = ImageListUp.Images(ls(5) - 1)
        PictureBoxLS6.Image = ImageListUp.Images(ls(6) - 1)
        PictureBoxLS7.Image = ImageListUp.Images(ls(7) - 1)
        PictureBoxLS8.Image = ImageListUp.Images(ls(8) - 1)

        PictureBoxLB1.Image = ImageListLow.Images(lb(1) - 1)
        PictureBoxLB2.Image = ImageListLow.Images(lb(2) - 1)
        PictureBoxLB3.Image = ImageListLow.Images(lb(3) - 1)
        PictureBoxLB4.Image = ImageListLow.Images(lb(4) - 1)
        PictureBoxLB5.Image = ImageListLow.Images(lb(5) - 1)
        PictureBoxLB6.Image = ImageListLow.Images(lb(6) - 1)
        PictureBoxLB7.Image = ImageListLow.Images(lb(7) - 1)
        PictureBoxLB8.Image = ImageListLow.Images(lb(8) - 1)
    End Sub

    Private Sub ShowAgeNum()
        ' Shows LP as computed, before the rounding below.
        TextBoxLP.Text = "(" & Str(LP) & ")"


        ' Adding 0.5 and then taking Int rounds half up. For example, 3.4 becomes 3.9 and gives 3,
        ' while 3.6 becomes 4.1 and gives 4. The sum is written back to LP itself.
        LP = LP + 0.5
        TextBoxLS1.Text = Str(Int(LP))
        ' The upper row steps ten years at a time from the rounded start age.
        TextBoxLS2.Text = Str(Int(LP + 10))
        TextBoxLS3.Text = Str(Int(LP + 20))
        TextBoxLS4.Text = Str(Int(LP + 30))
        TextBoxLS5.Text = Str(Int(LP + 40))
        TextBoxLS6.Text = Str(Int(LP + 50))
        TextBoxLS7.Text = Str(Int(LP + 60))
        TextBoxLS8.Text = Str(Int(LP + 70))

        ' Each lower entry falls five years after the upper entry above it.
        TextBoxLB1.Text = Str(Int(LP) + 5)
        TextBoxLB2.Text = Str(Int(LP) + 15)
        TextBoxLB3.Text = Str(Int(LP) + 25)
        TextBoxLB4.Text = Str(Int(LP) + 35)
        TextBoxLB5.Text = Str(Int(LP) + 45)
        TextBoxLB6.Text = Str(Int(LP) + 55)
        TextBoxLB7.Text = Str(Int(LP) + 65)
        TextBoxLB8.Text = Str(Int(LP) + 75)
    End Sub

    Sub AgingStar()
        ' Walks eight steps from the branch number left by MainCal, in direction FW. Each step
        ' stores the branch character in lpbN and its number in lb(N).
        lpb0 = lpb0 + FW

        ' Wraps back into 1 to 12 when FW is 1 or -1. For example, with FW = 1, 12 becomes 13,
        ' which is over 12, so it drops to 1. With FW = -1, 0 becomes -1, which is below 0, so it
        ' rises to 11.
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        ' Zero is reached by stepping down from 1; it maps to 12 because the tables start at 1.
        If lpb0 = 0 Then lpb0 = 12
        lpb1 = ji(lpb0)
        lb(1) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb2 = ji(lpb0)
        lb(2) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb3 = ji(lpb0)
        lb(3) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb4 = ji(lpb0)
        lb(4) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb5 = ji(lpb0)
        lb(5) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb6 = ji(lpb0)
        lb(6) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb7 = ji(lpb0)
        lb(7) = lpb0

        lpb0 = lpb0 + FW
        If lpb0 > 12 Or lpb0 < 0 Then lpb0 = lpb0 - 12 * FW
        If lpb0 = 0 Then lpb0 = 12
        lpb8 = ji(lpb0)
        lb(8) = lpb0


        ' Same eight-step walk over the ten stems, starting from lps0 and filling ls and lps1 to
        ' lps8.
        lps0 = lps0 + FW
        ' For example, with FW = 1, 10 becomes 11 and wraps to 1; with FW = -1, 1 becomes 0, which
        ' the next line turns into 10.
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        lps1 = gon(lps0)
        ls(1) = lps0

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(2) = lps0
        lps2 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(3) = lps0
        lps3 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(4) = lps0
        lps4 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(5) = lps0
        lps5 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(6) = lps0
        lps6 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(7) = lps0
        lps7 = gon(lps0)

        lps0 = lps0 + FW
        If lps0 > 10 Or lps0 < 0 Then lps0 = lps0 - 10 * FW
        If lps0 = 0 Then lps0 = 10
        ls(8) = lps0
        lps8 = gon(lps0)
    End Sub

    ''' <summary>
    ''' The year box is not attached to this handler. An empty box passes, so the user can leave a
    ''' box blank and move on.
    ''' </summary>
    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBoxMinute.Validating, TextBoxHour.Validating, TextBoxMonth.Validating, TextBoxDay.Validating
        Dim TB As TextBox = CType(sender, TextBox)
        If TB.Text.Length > 0 Then
            If IsNumeric(TB.Text) Then
                Dim a As Integer
                ' Pads a single digit with a leading zero. For example, 7 becomes 07. A number that
                ' is no whole number, such as 1.5, passes unpadded; Cal then reports its value.
                If Integer.TryParse(TB.Text, a) And a >= 0 And a < 10 And TB.Text.Length = 1 Then TB.Text = "0" & TB.Text
            Else
                ' Cancelling keeps focus in the box until its text is numeric.
                e.Cancel = True
            End If
        End If
    End Sub

    Sub ValidateAllInputs()
        ' The checks run in order and stop at the first box that fails, so ValidateOk stays False.
        ValidateOk = False
        If Not ValidateNumber("วัน", TextBoxDay.Text, 1, 31) Then Exit Sub
        If Not ValidateNumber("เดือน", TextBoxMonth.Text, 1, 12) Then Exit Sub
        ' This range applies to the Buddhist-era year as it is typed.
        If Not ValidateNumber("ปี", TextBoxYear.Text, 0, 3000) Then Exit Sub
        If Not ValidateNumber("ชั่วโมง", TextBoxHour.Text, 0, 23) Then Exit Sub
        If Not ValidateNumber("นาที", TextBoxMinute.Text, 0, 59) Then Exit Sub

        ValidateOk = True
    End Sub

    Private Sub ButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGo.Click
        Form2.Show()
        ' AfterLoad is called after Show, so it acts on a form that is already displayed.
        Form2.AfterLoad()
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMinute.GotFocus, TextBoxDay.GotFocus, TextBoxHour.GotFocus, TextBoxMonth.GotFocus, TextBoxYear.GotFocus
        Dim TB As TextBox = CType(sender, TextBox)
        ' Selecting all the text means that typing replaces the old value.
        TB.SelectAll()
    End Sub

    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonMale.Click, RadioButtonFemale.Click
        ' Changing sex recalculates only when all five boxes hold text, so choosing sex before
        ' entering a date does nothing.
        If TextBoxDay.Text <> "" And TextBoxMonth.Text <> "" And TextBoxYear.Text <> "" And TextBoxHour.Text <> "" And TextBoxMinute.Text <> "" Then
            ValidateAllInputs()
            If ValidateOk Then DoCal()
        End If
    End Sub

    Private Sub PanelLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelLogo.Click, PictureBoxLogo.Click
        ' The license check runs when the logo is clicked, and it hides the logo first.
        PanelLogo.Visible = False

        InitLicense(ProductID)
        ' The code expected for this device and product is compared with the stored code, which is
        ' read next.
        Dim a As Object = CheckLicense(GetDeviceID, ProductID)
        LicenseCode = ReadLicenseCode()

        If a <> LicenseCode Then
            FormLicense.tLicense = CStr(a)
            FormLicense.ShowDialog()
            ' The typed code is upper-cased before it is compared and stored, so letter case does
            ' not matter. A mismatch closes the main form. A match is written back, so the next
            ' comparison with the stored code succeeds.
            If FormLicense.TextBoxCode.Text.ToUpper <> a Then
                Close()
            Else
                WriteLicenseCode(FormLicense.TextBoxCode.Text.ToUpper)
            End If
        End If
    End Sub

End Class

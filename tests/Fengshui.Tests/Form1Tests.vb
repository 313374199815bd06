''' <summary>Jobs J1 to J6 of shared/JOBS.md, through Form1 as Main shows it.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' J1 goes through Ui.Forms.Form1 rather than StartForm1, so PanelLogo is still visible and
    ''' clicking it runs the real licence check.
    ''' </summary>
    <Fact>
    Public Sub J1_LogoClickRunsLicenceCheckAndWrongCodeClosesForm1()
        ' Ui.Run gives the body its own STA thread, so My.Forms makes new default forms here, and
        ' every form left open is disposed at the end.
        Ui.Run(Sub()
                   Dim f = Ui.Forms.Form1
                   f.Show()
                   Assert.True(f.PanelLogo.Visible)
                   Dim shown As Form = Nothing
                   ' PanelLogo has no PerformClick, so Ui.Click raises its Click by reflection;
                   ' the modal that opens is not a message box, so Dialogs passes it to the
                   ' lambda, which plays the user.
                   Ui.Dialogs(Sub() Ui.Click(f.PanelLogo),
                              Sub(dialog)
                                  shown = dialog
                                  Dim license = DirectCast(dialog, Fengshui.FormLicense)
                                  ' tLicense must already be set when the dialog is on screen, and
                                  ' no control on it may show that text, so the user cannot read
                                  ' the expected code off the dialog.
                                  Assert.False(String.IsNullOrEmpty(license.tLicense))
                                  Assert.DoesNotContain(dialog.Controls.Cast(Of Control)(), Function(c) c.Text.Contains(license.tLicense))
                                  license.TextBoxCode.Text = "WRONG"
                                  ' OK only closes the dialog; Form1 makes the comparison after
                                  ' ShowDialog returns.
                                  license.ButtonOK.PerformClick()
                              End Sub)
                   Assert.IsType(Of Fengshui.FormLicense)(shown)
                   ' The code compared is the one typed: the dialog is hidden, not disposed.
                   Assert.Same(shown, Ui.Forms.FormLicense)
                   Assert.Equal("WRONG", Ui.Forms.FormLicense.TextBoxCode.Text)
                   ' A wrong code both hides the logo panel and closes Form1; IsDisposed holds
                   ' because closing a form shown non-modally disposes it.
                   Assert.False(f.PanelLogo.Visible)
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub J2_NowFillsTheBoxesFromTheClockAndDrawsTheChart()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   ' ButtonGo stays disabled until a chart has been drawn.
                   Assert.False(f.ButtonGo.Enabled)
                   f.ButtonNow.PerformClick()
                   Dim now = DateTime.Now
                   ' Day, month and hour come back padded to two digits, so 5 o'clock becomes
                   ' "05".
                   Assert.Equal(now.Day.ToString("00"), f.TextBoxDay.Text)
                   Assert.Equal(now.Month.ToString("00"), f.TextBoxMonth.Text)
                   ' The year box holds the Thai year, Gregorian plus 543 (2024 gives 2567); it is
                   ' parsed because the box may carry spaces around the number.
                   Assert.Equal(now.Year + 543, Integer.Parse(f.TextBoxYear.Text))
                   Assert.Equal(now.Hour.ToString("00"), f.TextBoxHour.Text)
                   ' Only the minute's width is checked, since the clock may have moved on between
                   ' the click and Now.
                   Assert.Equal(2, f.TextBoxMinute.Text.Length)
                   Assert.NotNull(f.PictureBoxYearUp.Image)
                   Assert.NotNull(f.PictureBoxLB8.Image)
                   ' The luck-period box opens with "(", as in "( 8.3)" of J3.
                   Assert.StartsWith("(", f.TextBoxLP.Text)
                   Assert.True(f.ButtonGo.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub J3_CalDrawsTheChartOfTheTypedDateAndTime()
        Ui.Run(Sub()
                   ' Thai year 2543 is 2000.
                   Dim f = Ui.Chart("01", "01", "2543", "12", "00")
                   ' 1 Jan 2000 at noon: 己卯 丙子 戊午 戊午, luck pillars backwards for a man.
                   Assert.Equal({6, 4, 3, 1, 5, 7, 5, 7}, {Fengshui.Yu, Fengshui.Yl, Fengshui.Mu, Fengshui.Ml, Fengshui.Du, Fengshui.Dlow, Fengshui.Hu, Fengshui.Hl})
                   ' Pillars reads the stem and branch texts the chart left in shared fields; the
                   ' month and hour branches are looked up in ji by index.
                   Assert.Equal("己卯丙子戊午戊午", Ui.Pillars())
                   ' FW is the step of the luck pillars: -1 runs them backwards, 1 forwards.
                   Assert.Equal(-1, Fengshui.FW)
                   ' The arrays are read from index 1. Stems count 甲=1 to 癸=10, so the first luck
                   ' stem is 2, one before the month's 丙 (3), and the run wraps from 1 to 10;
                   ' branches count 子=1 to 亥=12, so lb starts at 12, one before 子.
                   Assert.Equal({2, 1, 10, 9, 8, 7, 6, 5}, Fengshui.ls.Skip(1))
                   Assert.Equal({12, 11, 10, 9, 8, 7, 6, 5}, Fengshui.lb.Skip(1))
                   Assert.Equal("( 8.3)", f.TextBoxLP.Text)
                   ' The ages step by 10 from one box to the next (8, 18, ... 78), and the LB ages
                   ' sit 5 above them (13 ... 83); the leading space is part of the text.
                   Assert.Equal({" 8", " 18", " 78"}, {f.TextBoxLS1.Text, f.TextBoxLS2.Text, f.TextBoxLS8.Text})
                   Assert.Equal({" 13", " 83"}, {f.TextBoxLB1.Text, f.TextBoxLB8.Text})
                   Assert.NotNull(f.PictureBoxLS1.Image)
                   Assert.True(f.ButtonGo.Enabled)

                   ' 15 Jun 2024 at 10:30, after the spring start, so the year turns to 甲辰.
                   f.TextBoxDay.Text = "15" : f.TextBoxMonth.Text = "06" : f.TextBoxYear.Text = "2567" : f.TextBoxHour.Text = "10" : f.TextBoxMinute.Text = "30"
                   f.ButtonCal.PerformClick()
                   Assert.Equal("甲辰庚午庚戌辛巳", Ui.Pillars())

                   ' At 08:18 on 4 Jan 2000 the sun's mean anomaly is within 0.002 degrees of 0; the
                   ' Kepler solver stops once its step is small, and the chart is drawn.
                   f.TextBoxDay.Text = "04" : f.TextBoxMonth.Text = "01" : f.TextBoxYear.Text = "2543" : f.TextBoxHour.Text = "08" : f.TextBoxMinute.Text = "18"
                   f.ButtonCal.PerformClick()
                   ' 4 Jan is still before the spring start, so year and month stay 己卯 and 丙子 as
                   ' on 1 Jan, while the day and hour move on.
                   Assert.Equal("己卯丙子辛酉壬辰", Ui.Pillars())
               End Sub)
    End Sub

    <Fact>
    Public Sub J3_EachBadBoxShowsItsMessageAndDrawsNothing()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   ' Every other box holds a valid value, so only the day box can fail.
                   f.TextBoxMonth.Text = "01" : f.TextBoxYear.Text = "2543" : f.TextBoxHour.Text = "12" : f.TextBoxMinute.Text = "00"
                   ' An empty box, a non-number and an out-of-range day each have their own
                   ' message.
                   For Each bad In {New With {.Day = "", .Message = "กรุณาป้อนค่าวัน"},
                                    New With {.Day = "1x", .Message = "กรุณาป้อนตัวเลขในช่องวันเท่านั้น"},
                                    New With {.Day = "32", .Message = "ค่าของวันไม่ถูกต้อง"}}
                       f.TextBoxDay.Text = bad.Day
                       ' Exactly one message per click means Cal reports the bad box and stops
                       ' there.
                       Assert.Equal({bad.Message}, Ui.Dialogs(Sub() f.ButtonCal.PerformClick()))
                       Assert.False(f.ButtonGo.Enabled)
                       ' No picture and a disabled ButtonGo show that nothing was drawn after the
                       ' failure.
                       Assert.Null(f.PictureBoxYearUp.Image)
                   Next
                   ' 31 is accepted for January: no message and ButtonGo is enabled.
                   f.TextBoxDay.Text = "31"
                   Assert.Empty(Ui.Dialogs(Sub() f.ButtonCal.PerformClick()))
                   Assert.True(f.ButtonGo.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub J3_LeavingABoxPadsOrKeepsTheFocusAndEnteringSelectsItsText()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   f.TextBoxDay.Text = "7"
                   f.TextBoxMonth.Text = "12"
                   f.TextBoxHour.Text = "09"
                   ' ValidateChildren runs each box's Validating handler: a single digit is padded
                   ' ("7" becomes "07") and two digits are kept.
                   Assert.True(f.ValidateChildren())
                   Assert.Equal({"07", "12", "09"}, {f.TextBoxDay.Text, f.TextBoxMonth.Text, f.TextBoxHour.Text})
                   ' A number that is no whole number passes unpadded, for Cal to report.
                   f.TextBoxMonth.Text = "1.5"
                   Assert.True(f.ValidateChildren())
                   Assert.Equal("1.5", f.TextBoxMonth.Text)
                   f.TextBoxMonth.Text = "1x"
                   ' A non-number cancels validation, so ValidateChildren returns False and the
                   ' text stays as typed for the user to fix.
                   Assert.False(f.ValidateChildren())
                   Assert.Equal("1x", f.TextBoxMonth.Text)
                   f.TextBoxYear.Text = "2543"
                   f.TextBoxYear.Focus()
                   ' Entering a box selects all of its text; 4 is the length of "2543".
                   Assert.Equal(4, f.TextBoxYear.SelectionLength)
               End Sub)
    End Sub

    <Fact>
    Public Sub J4_DatePickerFillsTheDateAndDrawsAndCancelOnlyHides()
        Ui.Run(Sub()
                   Dim f = Ui.Chart("15", "06", "2567", "10", "30")
                   f.ButtonDay.PerformClick()
                   Assert.True(f.PanelSelectDate.Visible)
                   ' The panel opens at the shared PopupLocation and must fit inside Form1's
                   ' client area.
                   Assert.Equal(Fengshui.PopupLocation, f.PanelSelectDate.Location)
                   Assert.True(New Rectangle(Point.Empty, f.ClientSize).Contains(f.PanelSelectDate.Bounds))
                   ' The calendar starts on the typed date, turned back to Gregorian: 2567 - 543 =
                   ' 2024.
                   Assert.Equal(New Date(2024, 6, 15), f.MonthCalendar1.SelectionStart)
                   f.MonthCalendar1.SetDate(New Date(2024, 2, 10))
                   f.ButtonDateCancel.PerformClick()
                   Assert.False(f.PanelSelectDate.Visible)
                   Assert.Equal("15", f.TextBoxDay.Text)
                   ' Cancel wrote nothing and redrew nothing: the day stem is still 庚 (7) from 15
                   ' Jun.
                   Assert.Equal(7, Fengshui.Du)

                   f.ButtonDay.PerformClick()
                   f.MonthCalendar1.SetDate(New Date(2024, 2, 10))
                   ' Select writes the day and month unpadded ("10", "2") and the Thai year,
                   ' possibly with spaces, hence the Trim, then redraws.
                   f.ButtonDateSelect.PerformClick()
                   Assert.False(f.PanelSelectDate.Visible)
                   Assert.Equal({"10", "2", "2567"}, {f.TextBoxDay.Text, f.TextBoxMonth.Text, f.TextBoxYear.Text.Trim()})
                   ' 10 Feb 2024 is a 甲辰 day.
                   Assert.Equal({1, 5}, {Fengshui.Du, Fengshui.Dlow})

                   ' Boxes that make no date open the calendar where it was.
                   For Each day In {"31", "1.5"}
                       ' 31 Feb and a day of 1.5 make no date, so the calendar keeps its last
                       ' selection, 10 Feb 2024.
                       f.TextBoxDay.Text = day : f.TextBoxMonth.Text = "02"
                       f.ButtonDay.PerformClick()
                       Assert.True(f.PanelSelectDate.Visible)
                       Assert.Equal(New Date(2024, 2, 10), f.MonthCalendar1.SelectionStart)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub J5_TimePickerFillsTheTimeAndDrawsAndCancelOnlyHides()
        Ui.Run(Sub()
                   Dim f = Ui.Chart("15", "06", "2567", "10", "30")
                   f.ButtonTime.PerformClick()
                   Assert.True(f.PanelSelectTime.Visible)
                   Assert.True(New Rectangle(Point.Empty, f.ClientSize).Contains(f.PanelSelectTime.Bounds))
                   ' The pickers take their values from the boxes, as Decimal.
                   Assert.Equal({10D, 30D}, {f.NumericUpDownHour.Value, f.NumericUpDownMin.Value})
                   f.NumericUpDownHour.Value = 23
                   f.ButtonTimeCancel.PerformClick()
                   Assert.False(f.PanelSelectTime.Visible)
                   ' Cancel left the 23 in the picker and wrote nothing back.
                   Assert.Equal("10", f.TextBoxHour.Text)

                   f.ButtonTime.PerformClick()
                   f.NumericUpDownHour.Value = 23
                   f.NumericUpDownMin.Value = 45
                   f.ButtonTimeSelect.PerformClick()
                   Assert.False(f.PanelSelectTime.Visible)
                   ' Select writes both boxes padded to two digits and redraws the chart.
                   Assert.Equal({"23", "45"}, {f.TextBoxHour.Text, f.TextBoxMinute.Text})
                   ' 23:45 is the 子 hour of the next day, 辛亥.
                   Assert.Equal({1, 8, 12}, {Fengshui.Hl, Fengshui.Du, Fengshui.Dlow})

                   ' An hour beyond the picker or a minute that is no whole number leaves it as it was.
                   f.TextBoxHour.Text = "25" : f.TextBoxMinute.Text = "7.5"
                   ' Hour 25 is beyond the picker and 7.5 is no whole minute, so both pickers keep
                   ' 23 and 45 from the last choice.
                   f.ButtonTime.PerformClick()
                   Assert.True(f.PanelSelectTime.Visible)
                   Assert.Equal({23D, 45D}, {f.NumericUpDownHour.Value, f.NumericUpDownMin.Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub J6_SwitchingToFemaleRedrawsWithTheLuckPillarsTheOtherWay()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   f.TextBoxDay.Text = "01"
                   f.RadioButtonFemale.PerformClick()
                   ' With only the day filled in, switching gender draws no luck pillars.
                   Assert.Null(f.PictureBoxLS1.Image)

                   f.TextBoxMonth.Text = "01" : f.TextBoxYear.Text = "25x3" : f.TextBoxHour.Text = "12" : f.TextBoxMinute.Text = "00"
                   ' A bad year stops the redraw from the radio button with the same message Cal
                   ' would show.
                   Assert.Equal({"กรุณาป้อนตัวเลขในช่องปีเท่านั้น"}, Ui.Dialogs(Sub() f.RadioButtonMale.PerformClick()))
                   Assert.Null(f.PictureBoxLS1.Image)
                   f.TextBoxYear.Text = "2543"
                   f.RadioButtonMale.PerformClick()
                   ' Male gives the backward start seen in J3: stem 2 and branch 12.
                   Assert.Equal({2, 12}, {Fengshui.ls(1), Fengshui.lb(1)})
                   f.RadioButtonFemale.PerformClick()
                   Assert.True(f.RadioButtonFemale.Checked)
                   Assert.Equal(1, Fengshui.FW)
                   Assert.Equal({4, 5, 6, 7, 8, 9, 10, 1}, Fengshui.ls.Skip(1))
                   ' Female steps forwards from the month 丙子: stems 4 up to 10 and then wrap to 1;
                   ' branches 2 up to 9.
                   Assert.Equal({2, 3, 4, 5, 6, 7, 8, 9}, Fengshui.lb.Skip(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub AgingStarWrapsBranchesAndStemsAtBothEnds()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   ' Starting at branch 12 (亥) and stem 10 (癸) going forwards, the first step must
                   ' wrap to 1.
                   Fengshui.lpb0 = 12 : Fengshui.lps0 = 10 : Fengshui.FW = 1
                   f.AgingStar()
                   Assert.Equal({1, 2}, {Fengshui.lb(1), Fengshui.lb(2)})
                   Assert.Equal({1, 2}, {Fengshui.ls(1), Fengshui.ls(2)})
                   Assert.Equal("子", Fengshui.lpb1)
                   ' Going backwards from 1, the stems wrap to 10 and the branches to 12.
                   Fengshui.lpb0 = 1 : Fengshui.lps0 = 1 : Fengshui.FW = -1
                   f.AgingStar()
                   Assert.Equal({12, 11}, {Fengshui.lb(1), Fengshui.lb(2)})
                   Assert.Equal({10, 9}, {Fengshui.ls(1), Fengshui.ls(2)})
                   ' lps1 holds the text of stem 10.
                   Assert.Equal("癸", Fengshui.lps1)
               End Sub)
    End Sub

    <Fact>
    Public Sub At23TheDayAndHourMoveToTheNextDayButTheSunStaysOnTheTypedDay()
        Ui.Run(Sub()
                   ' 22:30 on 3 Feb 2024 is still the 丁酉 day in the 亥 hour.
                   Dim f = Ui.Chart("03", "02", "2567", "22", "30")
                   Assert.Equal("癸卯乙丑丁酉辛亥", Ui.Pillars())
                   ' At 23 the day moves on to 戊戌 and the hour becomes 子; the year and month are
                   ' judged on 3 Feb, before the spring start.
                   f.TextBoxHour.Text = "23"
                   f.ButtonCal.PerformClick()
                   ' The spring start is on the afternoon of 4 Feb 2024, so year and month stay.
                   Assert.Equal("癸卯乙丑戊戌壬子", Ui.Pillars())
               End Sub)
    End Sub
End Class

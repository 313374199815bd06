''' <summary>Jobs J7 to J10 of shared/JOBS.md: Form2 opened from Form1's ButtonGo.</summary>
Public Class Form2Tests

    <Fact>
    Public Sub J7_GoShowsTheSignsAndTheDateLine()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   Assert.True(f2.Visible)
                   ' The date line reads hour:minute, then day/month/Thai year, zero-padded.
                   Assert.Equal("12:00 01/01/2543", f2.TextBoxDate.Text)
                   ' All eight sign pictures of the chart are drawn on Form2.
                   For Each p In {f2.PictureBoxYearUp, f2.PictureBoxYearLo, f2.PictureBoxTimeUp, f2.PictureBoxTimeLo, f2.PictureBoxM5, f2.PictureBoxM6, f2.PictureBoxM7, f2.PictureBoxM8}
                       Assert.NotNull(p.Image)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub J8_RulesMarkWhatAgreesWithTheDaySkipEmptyBoxesAndDrawTheBirthYear()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   ' Day 戊午 is sector 35 (Chi 3, Oong 4); year 己卯 sector 19 (7, 8); month 丙子
                   ' sector 2 (6, 3); the hour is 戊午 again.
                   f2.TextBoxSit.Text = "100"
                   ' Thai 2500 is 1957, a 丁酉 year.
                   f2.TextBoxBirthYear.Text = "2500"
                   ' MenuItem1_1 runs the Chi rule and writes its title to TextBoxMsg.
                   f2.MenuItem1_1.PerformClick()
                   Assert.Equal("ชี่ ธาตุสัมพันธ์  (ให้กำเนิด,พิฆาต)", f2.TextBoxMsg.Text)
                   ' Facing is sitting + 180; sitting 100 is Chi 6, facing 280 Chi 4, birth year 丁酉 Chi 4.
                   Assert.Equal(" 280", f2.TextBoxFront.Text)
                   ' Doing is still empty, so U2 stays blank and its box is skipped; one "+" falls
                   ' in U5 or U6 and another in U8.
                   Assert.Equal({"", "", "", "", "+", "+"}, {f2.TextBoxU1.Text, f2.TextBoxU2.Text, f2.TextBoxU3.Text, f2.TextBoxU4.Text, f2.TextBoxU5.Text & f2.TextBoxU6.Text, f2.TextBoxU8.Text})
                   Assert.Equal({"ปี", "", "หัน", "นั่ง"}, {f2.TextBoxT1.Text, f2.TextBoxT2.Text, f2.TextBoxT3.Text, f2.TextBoxT4.Text})
                   Assert.Null(f2.PictureBoxM2.Image)
                   Assert.NotNull(f2.PictureBoxM1.Image)
                   Assert.NotNull(f2.PictureBoxY2Up.Image)
                   ' YRB holds the birth year's number under the rule last run: Chi 4 here, 9
                   ' after the same-Oong rule below.
                   Assert.Equal(4, Fengshui.YRB)

                   ' Doing 25 degrees is sector 5, Chi 8, which CheckGB2 accepts against the day's 3.
                   f2.TextBoxDoing.Text = "25"
                   f2.MenuItem1_1.PerformClick()
                   ' Doing 25 is sector 5 (see Check64 in RulesTests), and T2 is labelled once the
                   ' box is filled.
                   Assert.Equal({"+", "ทำ"}, {f2.TextBoxU2.Text, f2.TextBoxT2.Text})
                   ' 360 degrees is north again, sector 1 (Chi 1), which CheckGB2 rejects.
                   f2.TextBoxDoing.Text = "360"
                   f2.MenuItem1_1.PerformClick()
                   ' The label stays even though the rule rejects the direction.
                   Assert.Equal({"", "ทำ"}, {f2.TextBoxU2.Text, f2.TextBoxT2.Text})
                   ' 25 is put back so the next rule runs with a direction that passes.
                   f2.TextBoxDoing.Text = "25"

                   ' The same-Oong rule marks the hour in the lower row and labels the birth year above.
                   f2.MenuItem1_6.PerformClick()
                   Assert.Equal("ยุคเดียวกัน", f2.TextBoxMsg.Text)
                   Assert.Equal({"", "", "+", "ปี", ""}, {f2.TextBoxL5.Text, f2.TextBoxL6.Text, f2.TextBoxL8.Text, f2.TextBoxU1.Text, f2.TextBoxU5.Text})
                   Assert.Equal(9, Fengshui.YRB)
               End Sub)
    End Sub

    <Fact>
    Public Sub J9_PickersRecomputeAndCopyTheDateAndTimeToForm1()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   Dim f1 = Ui.Forms.Form1
                   f2.ButtonTime.PerformClick()
                   Assert.True(f2.PanelSelectTime.Visible)
                   ' The picker opens at Form2's hour, 12.
                   Assert.Equal(12D, f2.NumericUpDownHour.Value)
                   f2.NumericUpDownHour.Value = 23
                   f2.NumericUpDownMin.Value = 30
                   f2.ButtonTimeSelect.PerformClick()
                   Assert.Equal("23:30 01/01/2543", f2.TextBoxDate.Text)
                   ' Select rewrites Form2's date line and copies hour and minute to Form1's
                   ' boxes.
                   Assert.Equal({"23", "30"}, {f1.TextBoxHour.Text, f1.TextBoxMinute.Text})
                   ' 23:30 belongs to the next day, 己未.
                   Assert.Equal({6, 8, 1}, {Fengshui.Du, Fengshui.db0, Fengshui.Hl})

                   f2.ButtonDay.PerformClick()
                   Assert.True(f2.PanelSelectDate.Visible)
                   ' The calendar works in Gregorian dates: 2000, not 2543.
                   Assert.Equal(New Date(2000, 1, 1), f2.MonthCalendar1.SelectionStart)
                   f2.MonthCalendar1.SetDate(New Date(2000, 1, 3))
                   f2.ButtonDateSelect.PerformClick()
                   Assert.False(f2.PanelSelectDate.Visible)
                   Assert.Equal("03", f1.TextBoxDay.Text)
                   Assert.Equal(3, Fengshui.DD)
                   ' The time is still 23:30, so 3 Jan counts as the 4th, 辛酉: stem 8 and branch
                   ' 10.
                   Assert.Equal({8, 10}, {Fengshui.Du, Fengshui.db0})
               End Sub)
    End Sub

    <Fact>
    Public Sub J10_BackHidesForm2AndForm1RedrawsItsChart()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   Dim f1 = Ui.Forms.Form1
                   ' Clearing Form1's picture and box and typing a new hour show that Back redraws
                   ' from Form1's own boxes.
                   f1.PictureBoxTimeLo.Image = Nothing
                   f1.TextBoxLS1.Text = ""
                   f1.TextBoxHour.Text = "05"
                   f2.ButtonBack.PerformClick()
                   Assert.False(f2.Visible)
                   Assert.NotNull(f1.PictureBoxTimeLo.Image)
                   Assert.Equal(" 8", f1.TextBoxLS1.Text)
                   ' 05:00 is the 卯 hour, branch 4.
                   Assert.Equal(4, Fengshui.Hl)
               End Sub)
    End Sub
End Class

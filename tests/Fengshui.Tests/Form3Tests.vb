''' <summary>Jobs J11 to J14 of shared/JOBS.md: Form3 opened from Form2's second menu.</summary>
Public Class Form3Tests

    <Fact>
    Public Sub J11_DayOnlyRuleListsTheDaysThatAgreeWithMonthAndYear()
        Ui.Run(Sub()
                   Ui.OpenForm2().MenuItem2_4.PerformClick()
                   Dim f3 = Ui.Forms.Form3
                   Assert.True(f3.Visible)
                   f3.MenuItem1_1.PerformClick()
                   ' Year Chi 7; month Chi 6 until the 5th (丙子), then 4 (丁丑).
                   Assert.Equal({"03  7    6    7", "11  9    4    7", "14  9    4    7", "20  4    4    7", "26  4    4    7", "28  9    4    7"}, Ui.Items(f3.ListBoxDay))
                   Assert.Equal(1, Fengshui.DD)

                   ' In December 2018 every day passes the combined rule; all 31 fit gDate.
                   Dim f1 = Ui.Forms.Form1
                   f1.TextBoxMonth.Text = "12" : f1.TextBoxYear.Text = "2561"
                   f1.ButtonCal.PerformClick()
                   f3.MenuItem1_4.PerformClick()
                   Assert.Equal(31, f3.ListBoxDay.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub J12_DirectionRuleAlsoNeedsTheDirectionAndBirthYearAndWarnsOfAnEmptyBox()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   f2.TextBoxBirthYear.Text = "2500"
                   f2.MenuItem2_1.PerformClick()
                   Dim f3 = Ui.Forms.Form3
                   Assert.Equal({" กรุณาใส่ ทิศทำการ"}, Ui.Dialogs(Sub() f3.MenuItem2_1.PerformClick()))

                   f2.TextBoxSit.Text = "100"
                   f2.MenuItem2_2.PerformClick()
                   Assert.Empty(Ui.Dialogs(Sub() f3.MenuItem2_1.PerformClick()))
                   ' Sitting Chi 6 rules out the 3rd (day Chi 7) that the day-only rule lists.
                   Assert.Equal({"11", "14", "20", "26", "28"}, Ui.Items(f3.ListBoxDay).Select(Function(r) r.Substring(0, 2)))
                   Assert.EndsWith("-   6     4", Ui.Items(f3.ListBoxDay)(0))

                   ' Sitting 360 is sector 1 (Chi 1). The combined rule passes only days of Chi 4 or
                   ' 9, so the 5th (壬戌, Chi 4) joins although CheckGB2 rejects it against month Chi 6.
                   f2.TextBoxSit.Text = "360"
                   f3.MenuItem2_4.PerformClick()
                   Assert.Equal({"05", "11", "14", "20", "26", "28"}, Ui.Items(f3.ListBoxDay).Select(Function(r) r.Substring(0, 2)))
                   Assert.EndsWith("-   1     4", Ui.Items(f3.ListBoxDay)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub J13_FindListsThePeriodsOfTheSelectedDay()
        Ui.Run(Sub()
                   Ui.OpenForm2().MenuItem2_4.PerformClick()
                   Dim f3 = Ui.Forms.Form3
                   f3.MenuItem1_1.PerformClick()
                   f3.ButtonFind.PerformClick()
                   Assert.Empty(Ui.Items(f3.ListBoxTime))
                   f3.ListBoxDay.SelectedIndex = 0
                   f3.ButtonFind.PerformClick()
                   ' The 3rd is 庚申, Chi 7: CheckGB2 drops the hours of Chi 4 and 9 (01-03, 13-15, 17-19).
                   Assert.Equal({"23 - 01   6   7", "03 - 05   8   7", "05 - 07   7   7", "07 - 09   1   7", "09 - 11   3   7",
                                 "11 - 13   2   7", "15 - 17   3   7", "19 - 21   6   7", "21 - 23   8   7"}, Ui.Items(f3.ListBoxTime))
                   Assert.Equal(" 12", Ui.Forms.Form1.TextBoxHour.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub J14_BackPassesTheDayAndPeriodToForm1AndForm2()
        Ui.Run(Sub()
                   Dim f2 = Ui.OpenForm2()
                   Dim f1 = Ui.Forms.Form1
                   f2.MenuItem2_4.PerformClick()
                   Dim f3 = Ui.Forms.Form3
                   f3.MenuItem1_1.PerformClick()
                   f3.ListBoxDay.SelectedIndex = 0
                   f3.ButtonFind.PerformClick()
                   f3.ListBoxTime.SelectedIndex = 1
                   f3.ButtonBack.PerformClick()
                   Assert.False(f3.Visible)
                   Assert.Equal(1, f3.SelectDateTime)
                   Assert.Equal({3, 5}, {CInt(f1.TextBoxDay.Text), CInt(f1.TextBoxHour.Text)})
                   Assert.Equal({"5", "00", "3", "01", "2543"}, f2.TextBoxDate.Text.Split({" "c, ":"c, "/"c}, StringSplitOptions.RemoveEmptyEntries))

                   ' The 3rd at 05:00 is the 庚申 day and the 卯 hour.
                   f2.ButtonCal.PerformClick()
                   Assert.Equal({7, 9, 4}, {Fengshui.Du, Fengshui.db0, Fengshui.Hl})
                   f1.PictureBoxDayLo.Image = Nothing
                   f2.ButtonBack.PerformClick()
                   Assert.NotNull(f1.PictureBoxDayLo.Image)
                   Assert.Equal({7, 9, 4}, {Fengshui.Du, Fengshui.Dlow, Fengshui.Hl})
               End Sub)
    End Sub
End Class

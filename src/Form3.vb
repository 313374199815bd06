''' <summary>
''' Lets the user pick a day in the month shown on Form1, then a two-hour window on that day, using
''' pairwise rule checks to filter both lists, and passes the choice back to Form1 and Form2. A menu
''' item sets the rule number. Its handler calls Form2.CalYear, fills ListBoxDay and gDate through
''' GetNewOKDate (date values only) or GetNewOKDate3 (date values plus one direction value), and
''' stores the rule number in TimeType. ButtonFind then runs GetOKTime with that TimeType for the
''' selected day, which fills ListBoxTime and gTime in step. ButtonBack reads both selections,
''' writes the day and hour into both forms, sets SelectDateTime and hides the form; the scans
''' themselves step the shared DD through the month and put it back when they finish.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' ButtonBack sets this to 1 when a day and a time are both selected and to 0 otherwise; it is
    ''' public, so other code can read it after the form is hidden.
    ''' </summary>
    Public SelectDateTime As Integer
    Private Sub ButtonBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Sends the current selections to Form1 and Form2, then hides the form. The day and hour are
    ''' each written only when their list has a selection, so an empty selection leaves the earlier
    ''' values in place.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        ' sD is assigned only when a day row is selected. Every row starts with the two-digit day
        ' written by Format(DD, "00") in the scans.
        Dim sD As String
        If ListBoxDay.SelectedIndex >= 0 Then sD = ListBoxDay.Text

        ' Val skips blanks inside a string, so Val of the whole row joins its columns into one
        ' number; for example "07  12  34" reads as 71234. It serves only as a nonzero test, and
        ' Left(sD, 2) then isolates the day, 7.
        If Val(sD) > 0 Then
            DD = Val(Strings.Left(sD, 2))
            Form1.TextBoxDay.Text = Str(DD)
            Form2.TextBoxDay.Text = Str(DD) ' will be overwrite after time selection
        End If

        ' GetOKTime fills gTime from index 1 in the same order as it adds ListBoxTime rows, so
        ' SelectedIndex + 1 finds the end hour of the chosen row; the first row reads gTime(1).
        If ListBoxTime.SelectedIndex >= 0 Then
            Form2.TextBoxHour.Text = Str(gTime(ListBoxTime.SelectedIndex + 1))
            HR = gTime(ListBoxTime.SelectedIndex + 1)
        End If
        ' This copy runs even when no time is selected, so Form1 then receives whatever hour Form2
        ' already held.
        Form1.TextBoxHour.Text = Form2.TextBoxHour.Text ' Hide
        If ListBoxDay.SelectedIndex >= 0 And ListBoxTime.SelectedIndex >= 0 Then
            SelectDateTime = 1
        Else
            SelectDateTime = 0
        End If
        ' Called after Form2's day and hour boxes are written, so it runs on the values just
        ' chosen.
        Form2.UpdateTextBoxDate()

        ' Hide keeps the form instance, so the lists and TimeType stay as they are until the next
        ' menu choice clears them.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Rule 1 date search. Both lists are cleared first so a time list from an earlier day cannot
    ''' remain next to the new day list. TimeType is stored last so that ButtonFind applies the same
    ''' rule number to the hours.
    ''' </summary>
    Private Sub MenuItem1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_1.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(1, 0)
        GetNewOKDate(1)
        TimeType = 1
    End Sub

    ''' <summary>
    ''' Same sequence for rule 2, with CalYear(2, 0).
    ''' </summary>
    Private Sub MenuItem1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_2.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(2, 0)
        GetNewOKDate(2)
        TimeType = 2
    End Sub

    ''' <summary>
    ''' Same sequence for rule 3, with CalYear(3, 0).
    ''' </summary>
    Private Sub MenuItem1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_3.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(3, 0)
        GetNewOKDate(3)
        TimeType = 3
    End Sub

    ''' <summary>
    ''' Rule 7, the combined check of rules 1 to 3, uses CalYear(1, 0) like rule 1, so here the
    ''' CalYear argument and the rule number differ.
    ''' </summary>
    Private Sub MenuItem1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_4.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(1, 0)
        GetNewOKDate(7)
        TimeType = 7
    End Sub

    ''' <summary>
    ''' Rule 4 reads the Oong table instead of Chi and uses CalYear(2, 0); rules 5 and 6 below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub MenuItem1_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_5.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(2, 0)
        GetNewOKDate(4)
        TimeType = 4
    End Sub

    Private Sub MenuItem1_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_6.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(2, 0)
        GetNewOKDate(5)
        TimeType = 5 'sameGBU only

    End Sub

    Private Sub MenuItem1_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1_7.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Form2.CalYear(2, 0)
        GetNewOKDate(6)
        TimeType = 6 'sameGBPK 1-3,2-4,6-8,7-9


    End Sub

    ''' <summary>
    ''' Direction-based date search for rule 1. The handler first checks that the direction box
    ''' chosen by DirectionA is filled. It then turns all three direction boxes into table values
    ''' and scans the month with GetNewOKDate3, using the one value that DirectionA picks.
    ''' </summary>
    Private Sub MenuItem2_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_1.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Dim R As Double, R0 As Integer

        ' Each message only informs; the handler carries on, and an empty box reads as 0 through
        ' Val, which lands in sector 1.
        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MessageBox.Show(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MessageBox.Show(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MessageBox.Show(" กรุณาใส่ ทิศทำการ")
        End If

        ' Change dgt to chi
        R = Val(Form2.TextBoxDoing.Text) 'DR
        ' 5.625 is 360 / 64, so an angle in degrees falls into one of 64 sectors numbered from 1.
        ' For example, 100 gives Int(17.78) = 17, which becomes sector 18. An angle of 360 gives
        ' 64 Mod 64 = 0, so it wraps to sector 1, the same as 0.
        R0 = Int((R) / 5.625) Mod 64 + 1
        ' The sector indexes Chi, and Val turns the table entry into the number that GetNewOKDate3
        ' compares.
        DoingD = Val(Chi(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Chi(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Chi(R0))

        ' byy is the rule number. It is passed to both CalYear and GetNewOKDate3 and is also
        ' stored as TimeType.
        Dim byy As Short
        byy = 1
        ' All three values are computed even when DirectionA is below 1. In that case the handler
        ' leaves before CalYear, the scan and TimeType, so the lists stay empty and TimeType keeps
        ' its previous value.
        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            ' DirectionA 1, 2 or 3 picks DoingD, SitD or FrontD. Any other value of 1 or more
            ' still runs CalYear and sets TimeType, but leaves ListBoxDay empty.
            Select Case DirectionA
                Case 1
                    GetNewOKDate3(byy, DoingD)
                Case 2
                    GetNewOKDate3(byy, SitD)
                Case 3
                    GetNewOKDate3(byy, FrontD)
            End Select

            TimeType = 1
        End If
    End Sub

    ''' <summary>
    ''' Same as the rule 1 direction search with byy = 2, so CalYear, GetNewOKDate3 and TimeType all
    ''' receive 2.
    ''' </summary>
    Private Sub MenuItem2_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_2.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Dim R As Double, R0 As Integer

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MessageBox.Show(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MessageBox.Show(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MessageBox.Show(" กรุณาใส่ ทิศทำการ")
        End If

        R = Val(Form2.TextBoxDoing.Text) 'DR
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Chi(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Chi(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Chi(R0))

        Dim byy As Short
        byy = 2

        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            Select Case DirectionA
                Case 1
                    GetNewOKDate3(byy, DoingD)
                Case 2
                    GetNewOKDate3(byy, SitD)
                Case 3
                    GetNewOKDate3(byy, FrontD)
            End Select


            TimeType = 2
        End If

    End Sub

    ''' <summary>
    ''' Same direction search with byy = 3 for CalYear, the scan and TimeType.
    ''' </summary>
    Private Sub MenuItem2_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_3.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Dim R As Double, R0 As Integer

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MessageBox.Show(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MessageBox.Show(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MessageBox.Show(" กรุณาใส่ ทิศทำการ")
        End If

        ' Change dgt to chi
        R = Val(Form2.TextBoxDoing.Text) 'DR
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Chi(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Chi(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Chi(R0))

        Dim byy As Short
        byy = 3

        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            Select Case DirectionA

                Case 1
                    GetNewOKDate3(byy, DoingD)
                Case 2
                    GetNewOKDate3(byy, SitD)
                Case 3
                    GetNewOKDate3(byy, FrontD)
            End Select

            TimeType = 3
        End If
    End Sub

    ''' <summary>
    ''' Direction search for the combined rule. CalYear gets byy = 1, while the scan receives byy +
    ''' 6.
    ''' </summary>
    Private Sub MenuItem2_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_4.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()
        Dim R As Double, R0 As Integer

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MsgBox(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MsgBox(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MsgBox(" กรุณาใส่ ทิศทำการ")
        End If

        ' Change dgt to chi
        R = Val(Form2.TextBoxDoing.Text) 'DR
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Chi(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Chi(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Chi(R0))

        Dim byy As Short
        byy = 1
        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            Select Case DirectionA

                Case 1
                    GetNewOKDate3(byy + 6, DoingD)
                Case 2
                    GetNewOKDate3(byy + 6, SitD)
                Case 3
                    GetNewOKDate3(byy + 6, FrontD)
            End Select


            ' byy + 6 selects case 7 of GetNewOKDate3, the combined rule that the period search
            ' uses too.
            TimeType = 7 'exact 2,10
        End If

    End Sub

    ''' <summary>
    ''' Oong-based direction search. The three angles go through Oong instead of Chi, which matches
    ''' GetNewOKDate3's cases 4 to 6, since those read Oong for the date values as well. CalYear
    ''' gets 2 and the scan gets byy + 2 = 4.
    ''' </summary>
    Private Sub MenuItem2_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_5.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MsgBox(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MsgBox(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MsgBox(" กรุณาใส่ ทิศทำการ")
        End If


        Dim R As Double, R0 As Integer

        ' Change dgt to Ong
        R = Val(Form2.TextBoxDoing.Text) 'DR
        ' Same sector index as above; for example, 200 degrees gives Int(35.56) = 35, which
        ' becomes sector 36, here read from Oong.
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Oong(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Oong(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Oong(R0))

        Dim byy As Short
        byy = 2

        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else

            Form2.CalYear(byy, 0)

            Select Case DirectionA

                Case 1
                    GetNewOKDate3(byy + 2, DoingD)
                Case 2
                    GetNewOKDate3(byy + 2, SitD)
                Case 3
                    GetNewOKDate3(byy + 2, FrontD)
            End Select


            TimeType = 4
        End If

    End Sub

    ''' <summary>
    ''' Same Oong direction search, with byy + 3 = 5, which selects the CheckSameGB case on Oong
    ''' values.
    ''' </summary>
    Private Sub MenuItem2_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_6.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MsgBox(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MsgBox(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MsgBox(" กรุณาใส่ ทิศทำการ")
        End If


        Dim R As Double, R0 As Integer

        ' Change dgt to Ong
        R = Val(Form2.TextBoxDoing.Text) 'DR
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Oong(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Oong(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Oong(R0))

        Dim byy As Short
        byy = 2

        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            Select Case DirectionA

                Case 1
                    GetNewOKDate3(byy + 3, DoingD)
                Case 2
                    GetNewOKDate3(byy + 3, SitD)
                Case 3
                    GetNewOKDate3(byy + 3, FrontD)
            End Select

            TimeType = 5
        End If

    End Sub

    ''' <summary>
    ''' Same Oong direction search, with byy + 4 = 6, which selects the CheckGBPK case.
    ''' </summary>
    Private Sub MenuItem2_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2_7.Click
        ListBoxDay.Items.Clear()
        ListBoxTime.Items.Clear()

        If (Len(Form2.TextBoxSit.Text) = 0) And (DirectionA = 2) Then
            MsgBox(" กรุณาใส่ ทิศนั่ง  ")
        End If

        If (Len(Form2.TextBoxFront.Text) = 0) And (DirectionA = 3) Then
            MsgBox(" กรุณาใส่ ทิศหัน ")
        End If

        If (Len(Form2.TextBoxDoing.Text) = 0) And (DirectionA = 1) Then
            MsgBox(" กรุณาใส่ ทิศทำการ")
        End If

        Dim R As Double, R0 As Integer

        ' Change dgt to Ong
        R = Val(Form2.TextBoxDoing.Text) 'DR
        R0 = Int((R) / 5.625) Mod 64 + 1
        DoingD = Val(Oong(R0))

        R = Val(Form2.TextBoxSit.Text) 'Sit
        R0 = Int((R) / 5.625) Mod 64 + 1
        SitD = Val(Oong(R0))

        R = Val(Form2.TextBoxFront.Text) 'Front
        R0 = Int((R) / 5.625) Mod 64 + 1
        FrontD = Val(Oong(R0))

        Dim byy As Short
        byy = 2

        If DirectionA < 1 Then
            Exit Sub 'No calculation
        Else
            Form2.CalYear(byy, 0)

            Select Case DirectionA

                Case 1
                    GetNewOKDate3(byy + 4, DoingD)
                Case 2
                    GetNewOKDate3(byy + 4, SitD)
                Case 3
                    GetNewOKDate3(byy + 4, FrontD)
            End Select

            TimeType = 6
        End If

    End Sub

    ''' <summary>
    ''' TimeType 0 means no search has set a rule yet. A day row must be selected, because GetOKTime
    ''' reads the day from the first two characters of that row.
    ''' </summary>
    Private Sub ButtonFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFind.Click
        If TimeType = 0 Then Exit Sub
        If ListBoxDay.SelectedIndex < 0 Then Exit Sub
        GetOKTime(TimeType)

    End Sub

    ''' <summary>
    ''' Rebuilds ListBoxDay and gDate for each day of the month typed on Form1, keeping the days
    ''' whose values pass rule byy; no direction value is involved. For each day it sets DD and this
    ''' form's TextBoxDay, re-reads HR from Form1, and runs MainCal. Check64 then turns pairs of
    ''' shared values into an index Hg into Chi or Oong. A byy outside 1 to 7 adds nothing.
    ''' </summary>
    Public Sub GetNewOKDate(ByVal byy As Integer)
        Dim LastDD As Integer
        ' DD is the loop variable below, so its value is saved and written back at the end;
        ' otherwise the scan would leave it at Dmj + 1.
        LastDD = DD

        Dim Dmj As Integer, m2 As Integer, m20 As Integer, mm As Integer
        Dim Dogj As Integer, Dog2 As Integer, DogN As Integer, dx As Integer
        Dim Hg As Integer, S As String
        Dim yN As Short

        mm = Val(Form1.TextBoxMonth.Text)
        ' DinM gives the loop bound. mm is later reused for the Hu/Hl table value, which cannot
        ' change the bound because a For end value is evaluated once.
        Dmj = DinM(mm)
        ListBoxDay.Items.Clear()
        ' gDate is filled from index 1 in the same order as the list rows. Slots past yN keep
        ' whatever earlier scans left there.
        yN = 0 ' count number of date
        'Option for byy
        For DD = 1 To Dmj
            ' TextBoxDay and HR are set before MainCal, and MainCal runs once per day before any
            ' Check64 call reads Du, db0 and the other shared values.
            TextBoxDay.Text = Str(DD)
            S = Format(DD, "00")
            HR = Val(Form1.TextBoxHour.Text)
            Call MainCal()
            Select Case byy

                Case 1
                    ' Check64 returns its index through Hg, which then selects the Chi entry; the
                    ' same Hg is reused for every pair.
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Chi(Hg))
                    ' Rule 1 keeps a day only when CheckGB2 of the Du/db0 value against both the
                    ' Yu/Yl value and the Mu/Ml value sums to 2; for example, 1 and 1 pass, while
                    ' 1 and 0 do not.
                    m20 = CheckGB2(Dog2, Dogj)
                    dx = CheckGB2(Dog2, DogN)

                    If (m20 + dx) = 2 Then
                        ' Each row holds the two-digit day, then the Du/db0 value, the Mu/Ml value
                        ' and the Yu/Yl value, in that order.
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj))
                    End If

                    ' The same test appends DD to gDate, so gDate(k) stays in step with list row k
                    ' - 1.
                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD
                    End If

                Case 2
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Chi(Hg))
                    ' Rule 2 applies CheckGB10 to the same two pairings.
                    m20 = CheckGB10(Dog2, Dogj)
                    dx = CheckGB10(Dog2, DogN)
                    m2 = CheckGB10(YRB, Dog2)

                    ' These reads repeat the ones above after the checks, so the row shows the
                    ' same values that were tested.
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))

                    If (m20 + dx) = 2 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj))
                    End If

                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD
                    End If


                Case 3
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Chi(Hg))
                    ' Rule 3 applies CheckSameGB to the Chi values.
                    m20 = CheckSameGB(Dog2, Dogj)
                    dx = CheckSameGB(Dog2, DogN)
                    m2 = CheckSameGB(YRB, Dog2)

                    If (m20 + dx) = 2 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "  " + Str(DogN) + "  " + Str(Dogj))
                    End If

                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD
                    End If

                Case 4
                    Call Check64(Du, db0, Hg)
                    ' Rules 4, 5 and 6 read every value from Oong instead of Chi; rule 4 tests
                    ' them with CheckGBU10.
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    m20 = CheckGBU10(Dog2, Dogj)
                    dx = CheckGBU10(Dog2, DogN)
                    m2 = CheckGBU10(YRB, Dog2)

                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    If (m20 + dx) = 2 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "    " + Str(DogN) + "    " + Str(Dogj))
                    End If

                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 5
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    ' Rule 5 applies CheckSameGB to the Oong values.
                    m20 = CheckSameGB(Dog2, Dogj)
                    dx = CheckSameGB(Dog2, DogN)
                    m2 = CheckSameGB(YRB, Dog2)


                    If (m20 + dx) = 2 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "  " + Str(DogN) + "  " + Str(Dogj))
                    End If

                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If

                Case 6
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    ' Rule 6 applies CheckGBPK to the Oong values.
                    m20 = CheckGBPK(Dog2, Dogj)
                    dx = CheckGBPK(Dog2, DogN)
                    m2 = CheckGBPK(YRB, Dog2)

                    If (m20 + dx) = 2 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "  " + Str(DogN) + "  " + Str(Dogj))
                    End If

                    If (m20 + dx) = 2 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If

                ' Rule 7 adds CheckGB2, CheckGB10 and CheckSameGB for each pairing and keeps the
                ' day when the product of the two sums is positive; for example, sums 1 and 2
                ' pass, while 0 and 3 fail. Unlike the other cases, it never reads Hu/Hl.
                Case 7
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    dx = CheckGB2(Dog2, DogN)
                    m20 = CheckGB2(Dog2, Dogj)

                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    dx = dx + CheckGB10(Dog2, DogN)
                    m20 = m20 + CheckGB10(Dog2, Dogj)

                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    dx = dx + CheckSameGB(Dog2, DogN)
                    m20 = m20 + CheckSameGB(Dog2, Dogj)
                    If (dx * m20) > 0 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj))
                    End If
                    If (dx * m20) > 0 Then
                        yN = yN + 1
                        gDate(yN) = DD
                    End If

            End Select
        Next
        ' Puts back the day that was current before the scan.
        DD = LastDD

    End Sub
    ''' <summary>
    ''' Works like GetNewOKDate, but each rule also pairs the Du/db0 value with the given direction
    ''' value and with YRB, so a day needs four passing checks. direction must come from the table
    ''' that the case reads, which is Chi for cases 1, 2, 3 and 7 and Oong for cases 4, 5 and 6, as
    ''' the direction menu handlers arrange.
    ''' </summary>
    Public Sub GetNewOKDate3(ByVal byy As Integer, ByVal direction As Integer)
        Dim LastDD As Integer
        LastDD = DD

        Dim Dmj As Integer, mm As Integer
        Dim Dogj As Integer, Dog2 As Integer, DogN As Integer
        Dim fCHI As Integer, fDog As Integer, fDogN As Integer, fYRB As Integer
        Dim Hg As Integer, S As String
        Dim yN As Short

        mm = Val(Form1.TextBoxMonth.Text)
        Dmj = DinM(mm)
        ListBoxDay.Items.Clear()

        yN = 0
        ' check type, check type, how to check each type
        'Option for byy
        For DD = 1 To Dmj
            TextBoxDay.Text = Str(DD)
            HR = Val(Form1.TextBoxHour.Text)
            Call MainCal()
            fDogN = 0 ' factor for CHI_N
            S = Format(DD, "00")
            Select Case byy

                Case 1
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    ' The direction and YRB are passed as the first argument, with the Du/db0
                    ' value second. The four results must total 4; for example, 1 + 1 + 1 + 0
                    ' rejects the day.
                    fCHI = CheckGB2(Dog2, Dogj)
                    fDogN = CheckGB2(Dog2, DogN)
                    fDog = CheckGB2(direction, Dog2)
                    fYRB = CheckGB2(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ' Rows add the direction and YRB after a dash, so the first two characters
                        ' are still the day that ButtonBack and GetOKTime read.
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 2
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Chi(Hg))
                    ' Rule 2 applies CheckGB10 to the same four pairings.
                    fCHI = CheckGB10(Dog2, Dogj)
                    fDogN = CheckGB10(Dog2, DogN)
                    fDog = CheckGB10(direction, Dog2)
                    fYRB = CheckGB10(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 3
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Chi(Hg))
                    ' Rule 3 applies CheckSameGB to the four pairings on Chi values.
                    fCHI = CheckSameGB(Dog2, Dogj)
                    fDogN = CheckSameGB(Dog2, DogN)
                    fDog = CheckSameGB(direction, Dog2)
                    fYRB = CheckSameGB(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If

                Case 4
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    ' Rule 4 applies CheckGBU10 to Oong values, so the direction passed in must
                    ' also come from Oong.
                    fCHI = CheckGBU10(Dog2, Dogj)
                    fDogN = CheckGBU10(Dog2, DogN)
                    fDog = CheckGBU10(direction, Dog2)
                    fYRB = CheckGBU10(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 5
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    ' Rule 5 applies CheckSameGB to Oong values.
                    fCHI = CheckSameGB(Dog2, Dogj)
                    fDogN = CheckSameGB(Dog2, DogN)
                    fDog = CheckSameGB(direction, Dog2)
                    fYRB = CheckSameGB(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 6
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Oong(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Oong(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    mm = Val(Oong(Hg))

                    ' Rule 6 applies CheckGBPK to Oong values.
                    fCHI = CheckGBPK(Dog2, Dogj)
                    fDogN = CheckGBPK(Dog2, DogN)
                    fDog = CheckGBPK(direction, Dog2)
                    fYRB = CheckGBPK(YRB, Dog2)

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If

                    If (fCHI + fDogN + fDog + fYRB) = 4 Then
                        yN = yN + 1
                        gDate(yN) = DD

                    End If
                Case 7
                    Call Check64(Du, db0, Hg)
                    Dog2 = Val(Chi(Hg))
                    Call Check64(Yu, Yl, Hg)
                    Dogj = Val(Chi(Hg))
                    Call Check64(Mu, Ml, Hg)
                    DogN = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg) ' only day is important
                    mm = Val(Chi(Hg))
                    ' Each factor adds three rules for one pairing, and the day passes only when
                    ' every one of the four sums is nonzero with a positive product; for example,
                    ' 1, 2, 1, 1 passes, and any 0 fails.
                    fCHI = CheckGB2(Dog2, Dogj)
                    fDogN = CheckGB2(Dog2, DogN)
                    fDog = CheckGB2(direction, Dog2)
                    fYRB = CheckGB2(YRB, Dog2)
                    fCHI = fCHI + CheckGB10(Dog2, Dogj)
                    fDogN = fDogN + CheckGB10(Dog2, DogN)
                    fDog = fDog + CheckGB10(direction, Dog2)
                    fYRB = fYRB + CheckGB10(YRB, Dog2)
                    fCHI = fCHI + CheckSameGB(Dog2, Dogj)
                    fDogN = fDogN + CheckSameGB(Dog2, DogN)
                    fDog = fDog + CheckSameGB(direction, Dog2)
                    fYRB = fYRB + CheckSameGB(YRB, Dog2)
                    If (fCHI * fDogN * fDog * fYRB) > 0 Then
                        ListBoxDay.Items.Add(S + " " + Str(Dog2) + "   " + Str(DogN) + "   " + Str(Dogj) + "  -  " + Str(direction) + "    " + Str(YRB))
                    End If
                    If (fCHI * fDogN * fDog * fYRB) > 0 Then
                        yN = yN + 1
                        gDate(yN) = DD
                    End If
            End Select
        Next
        ' Puts back the day that was current before the scan.
        DD = LastDD

    End Sub

    Public Sub GetOKTime(ByVal byy As Integer)
        Dim Gg As Integer, Hg As Integer
        Dim dx As Integer, dy As Integer, dm As Integer, dm2 As Integer
        Dim s2 As String
        Dim LastHR As Integer
        Dim yN As Short
        Dim I As Integer

        s2 = ListBoxDay.Text
        ' The day comes from the first two characters of the selected row; for example, "09   ..."
        ' gives 9. DD is not restored afterwards, because it is meant to remain the chosen day.
        DD = Val(Strings.Left(s2, 2))
        Form2.TextBoxDay.Text = Str(DD) ' for Form2 and Form 3 , Form 1 and 3 get from Form2
        ListBoxTime.Items.Clear()
        yN = 0
        For I = 1 To 23 Step 2
            TextBoxDay.Text = Str(DD)
            If I > 23 Then
                I = I - 1
            End If

            ' MM, Yr and MN are re-read from Form1 on every pass, next to the hour written below,
            ' so all are set before MainCal.
            MM = Val(Form1.TextBoxMonth.Text)
            Yr = Val(Form1.TextBoxYear.Text)
            ' The user's hour is saved on the first pass, before the loop starts overwriting the
            ' box.
            If I = 1 Then LastHR = Val(Form1.TextBoxHour.Text)
            ' I - 0.5 is the middle of the window that ends at I; for example, I = 3 gives 2.5 for
            ' the window 01 - 03.
            Form1.TextBoxHour.Text = Str(I - 0.5)
            Form1.TextBoxMinute.Text = "00"
            MN = Val(Form1.TextBoxMinute.Text)
            Call MainCal()

            Gg = 0

            Dim tm, tm1 As String

            Select Case byy
                Case 1
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Chi(Hg))
                    ' Rule 1 compares the Du/db0 value with the Hu/Hl value using CheckGB2, and a
                    ' result of 1 keeps the window.
                    Gg = CheckGB2(dm2, dm) 'condition
                    ' dx is the window start, I - 2, and the first pass wraps it: I = 1 gives dx =
                    ' -1, which becomes 23, so that row reads 23 - 01.
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    ' gTime stores the end hour dy from index 1, in the same order as the rows,
                    ' which is why ButtonBack reads it at SelectedIndex + 1.
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 2
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Chi(Hg))
                    ' Rule 2 uses CheckGB10 on the same two Chi values.
                    Gg = CheckGB10(dm2, dm) 'condition
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 3
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Chi(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Chi(Hg))
                    ' Rule 3 uses CheckSameGB on the same two Chi values.
                    Gg = CheckSameGB(dm2, dm) 'condition
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 4
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Oong(Hg))
                    ' Rule 4 reads both values from Oong and tests them with CheckGBU10.
                    Gg = CheckGBU10(dm2, dm) 'condition
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 5
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Oong(Hg))
                    ' Rule 5 uses CheckSameGB on the Oong values.
                    Gg = CheckSameGB(dm2, dm) 'condition
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 6
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Oong(Hg))
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Oong(Hg))
                    ' Rule 6 uses CheckGBPK on the Oong values.
                    Gg = CheckGBPK(dm2, dm) 'condition
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg = 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
                Case 7
                    Call Check64(Du, db0, Hg)
                    dm2 = Val(Chi(Hg)) ' DR
                    Call Check64(Hu, Hl, Hg)
                    dm = Val(Chi(Hg)) ' HR
                    ' Rule 7 adds the three Chi rules and keeps the window when the sum is at
                    ' least 1; for example, CheckGB10 passing alone is enough.
                    Gg = CheckSameGB(dm2, dm) + CheckGB2(dm2, dm) + CheckGB10(dm2, dm)
                    dx = I - 2
                    If dx <= 0 Then
                        dx = 23
                    End If
                    dy = I
                    If dy >= 24 Then
                        dy = 1
                    End If
                    tm = Format(dy, "00")
                    tm1 = Format(dx, "00")
                    If Gg >= 1 Then
                        ListBoxTime.Items.Add(tm1 + " - " + tm + "  " + Str(dm) + "  " + Str(dm2))
                        yN = yN + 1
                        gTime(yN) = dy
                    End If
            End Select
        Next
        ' Restores the hour the user had before the loop.
        Form1.TextBoxHour.Text = Str(LastHR)


    End Sub
End Class

Imports System.Runtime.ExceptionServices

''' <summary>
''' Runs a test body on its own STA thread: My.Forms keeps one set of default forms a thread, so
''' each test gets new Form1, Form2 and Form3 and the forms' code joins them as the program does.
''' </summary>
Friend Module Ui
    Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ExceptionDispatchInfo.Capture(ex)
                                          Finally
                                              For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                  f.Dispose()
                                              Next
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(t.Join(TimeSpan.FromMinutes(1)), "The test did not finish within a minute.")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ReadOnly Property Forms As Fengshui.My.MyProject.MyForms
        Get
            Return Fengshui.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Shows Form1 as Main does and goes behind the licence check the way PanelLogo_Click's first
    ''' line does, without running the check.
    ''' </summary>
    Function StartForm1() As Fengshui.Form1
        Dim f = Forms.Form1
        f.Show()
        f.PanelLogo.Visible = False
        Return f
    End Function

    ''' <summary>Types day, month, Thai year, hour and minute into Form1 and presses Cal.</summary>
    Function Chart(ByVal dd As String, ByVal mm As String, ByVal yyyy As String, ByVal hh As String, ByVal mi As String) As Fengshui.Form1
        Dim f = StartForm1()
        f.TextBoxDay.Text = dd : f.TextBoxMonth.Text = mm : f.TextBoxYear.Text = yyyy
        f.TextBoxHour.Text = hh : f.TextBoxMinute.Text = mi
        f.ButtonCal.PerformClick()
        Return f
    End Function

    ''' <summary>Draws 1 Jan 2543 (2000) at 12:00 and opens Form2 with ButtonGo.</summary>
    Function OpenForm2() As Fengshui.Form2
        Chart("01", "01", "2543", "12", "00").ButtonGo.PerformClick()
        Return Forms.Form2
    End Function

    ''' <summary>
    ''' Runs action and answers each modal dialog it opens with answer (or closes a message box);
    ''' returns the message boxes' texts.
    ''' </summary>
    Function Dialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not (f.Modal AndAlso f.Visible) Then Continue For
                                       Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If message IsNot Nothing Then
                                           texts.Add(CStr(message.GetValue(f)))
                                           f.Close()
                                       ElseIf answer IsNot Nothing Then
                                           answer(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Clicks a control that has no PerformClick, as a mouse click does.</summary>
    Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The four pillars MainCal drew: year, month, day and hour, stem then branch.</summary>
    Function Pillars() As String
        Return Fengshui.ys & Fengshui.yb & Fengshui.ms & Fengshui.ji(Fengshui.Ml) & Fengshui.ds & Fengshui.db & Fengshui.hs & Fengshui.ji(Fengshui.Hl)
    End Function

    Function Items(ByVal list As ListBox) As List(Of String)
        Return list.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList()
    End Function
End Module

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PictureBoxLS8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLS1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTimeUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTimeLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDayUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDayLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMonthUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMonthLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxYearUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxYearLo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDay As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMonth As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHour As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMinute As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNow As System.Windows.Forms.Button
    Friend WithEvents ButtonCal As System.Windows.Forms.Button
    Friend WithEvents RadioButtonMale As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFemale As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonDay As System.Windows.Forms.Button
    Friend WithEvents ButtonTime As System.Windows.Forms.Button
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents ButtonDateCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonDateSelect As System.Windows.Forms.Button
    Friend WithEvents PanelSelectDate As System.Windows.Forms.Panel
    Friend WithEvents ButtonTimeCancel As System.Windows.Forms.Button
    Friend WithEvents PanelSelectTime As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonTimeSelect As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ImageListUp As System.Windows.Forms.ImageList
    Friend WithEvents ImageListLow As System.Windows.Forms.ImageList
    Friend WithEvents TextBoxLS8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLS1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLB1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLP As System.Windows.Forms.TextBox
    Friend WithEvents PanelLogo As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Private mainMenu1 As System.Windows.Forms.MainMenu
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.PictureBoxLS8 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLS1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB8 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLB1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTimeUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxTimeLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxDayUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxDayLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxMonthUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxMonthLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxYearUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxYearLo = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxDay = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxMonth = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxYear = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxHour = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxMinute = New System.Windows.Forms.TextBox
        Me.ButtonNow = New System.Windows.Forms.Button
        Me.ButtonCal = New System.Windows.Forms.Button
        Me.RadioButtonMale = New System.Windows.Forms.RadioButton
        Me.RadioButtonFemale = New System.Windows.Forms.RadioButton
        Me.ButtonDay = New System.Windows.Forms.Button
        Me.ButtonTime = New System.Windows.Forms.Button
        Me.ButtonGo = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButtonDateCancel = New System.Windows.Forms.Button
        Me.ButtonDateSelect = New System.Windows.Forms.Button
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.PanelSelectDate = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.PanelSelectTime = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonTimeCancel = New System.Windows.Forms.Button
        Me.ButtonTimeSelect = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericUpDownMin = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHour = New System.Windows.Forms.NumericUpDown
        Me.ImageListUp = New System.Windows.Forms.ImageList
        Me.ImageListLow = New System.Windows.Forms.ImageList
        Me.TextBoxLS8 = New System.Windows.Forms.TextBox
        Me.TextBoxLS7 = New System.Windows.Forms.TextBox
        Me.TextBoxLS6 = New System.Windows.Forms.TextBox
        Me.TextBoxLS5 = New System.Windows.Forms.TextBox
        Me.TextBoxLS4 = New System.Windows.Forms.TextBox
        Me.TextBoxLS3 = New System.Windows.Forms.TextBox
        Me.TextBoxLS2 = New System.Windows.Forms.TextBox
        Me.TextBoxLS1 = New System.Windows.Forms.TextBox
        Me.TextBoxLB8 = New System.Windows.Forms.TextBox
        Me.TextBoxLB7 = New System.Windows.Forms.TextBox
        Me.TextBoxLB6 = New System.Windows.Forms.TextBox
        Me.TextBoxLB5 = New System.Windows.Forms.TextBox
        Me.TextBoxLB4 = New System.Windows.Forms.TextBox
        Me.TextBoxLB3 = New System.Windows.Forms.TextBox
        Me.TextBoxLB2 = New System.Windows.Forms.TextBox
        Me.TextBoxLB1 = New System.Windows.Forms.TextBox
        Me.TextBoxLP = New System.Windows.Forms.TextBox
        Me.PanelLogo = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox
        Me.Panel2.SuspendLayout()
        Me.PanelSelectDate.SuspendLayout()
        Me.PanelSelectTime.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelLogo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxLS8
        '
        resources.ApplyResources(Me.PictureBoxLS8, "PictureBoxLS8")
        Me.PictureBoxLS8.Name = "PictureBoxLS8"
        '
        'PictureBoxLS7
        '
        resources.ApplyResources(Me.PictureBoxLS7, "PictureBoxLS7")
        Me.PictureBoxLS7.Name = "PictureBoxLS7"
        '
        'PictureBoxLS6
        '
        resources.ApplyResources(Me.PictureBoxLS6, "PictureBoxLS6")
        Me.PictureBoxLS6.Name = "PictureBoxLS6"
        '
        'PictureBoxLS5
        '
        resources.ApplyResources(Me.PictureBoxLS5, "PictureBoxLS5")
        Me.PictureBoxLS5.Name = "PictureBoxLS5"
        '
        'PictureBoxLS4
        '
        resources.ApplyResources(Me.PictureBoxLS4, "PictureBoxLS4")
        Me.PictureBoxLS4.Name = "PictureBoxLS4"
        '
        'PictureBoxLS3
        '
        resources.ApplyResources(Me.PictureBoxLS3, "PictureBoxLS3")
        Me.PictureBoxLS3.Name = "PictureBoxLS3"
        '
        'PictureBoxLS2
        '
        resources.ApplyResources(Me.PictureBoxLS2, "PictureBoxLS2")
        Me.PictureBoxLS2.Name = "PictureBoxLS2"
        '
        'PictureBoxLS1
        '
        resources.ApplyResources(Me.PictureBoxLS1, "PictureBoxLS1")
        Me.PictureBoxLS1.Name = "PictureBoxLS1"
        '
        'PictureBoxLB8
        '
        resources.ApplyResources(Me.PictureBoxLB8, "PictureBoxLB8")
        Me.PictureBoxLB8.Name = "PictureBoxLB8"
        '
        'PictureBoxLB7
        '
        resources.ApplyResources(Me.PictureBoxLB7, "PictureBoxLB7")
        Me.PictureBoxLB7.Name = "PictureBoxLB7"
        '
        'PictureBoxLB6
        '
        resources.ApplyResources(Me.PictureBoxLB6, "PictureBoxLB6")
        Me.PictureBoxLB6.Name = "PictureBoxLB6"
        '
        'PictureBoxLB5
        '
        resources.ApplyResources(Me.PictureBoxLB5, "PictureBoxLB5")
        Me.PictureBoxLB5.Name = "PictureBoxLB5"
        '
        'PictureBoxLB4
        '
        resources.ApplyResources(Me.PictureBoxLB4, "PictureBoxLB4")
        Me.PictureBoxLB4.Name = "PictureBoxLB4"
        '
        'PictureBoxLB3
        '
        resources.ApplyResources(Me.PictureBoxLB3, "PictureBoxLB3")
        Me.PictureBoxLB3.Name = "PictureBoxLB3"
        '
        'PictureBoxLB2
        '
        resources.ApplyResources(Me.PictureBoxLB2, "PictureBoxLB2")
        Me.PictureBoxLB2.Name = "PictureBoxLB2"
        '
        'PictureBoxLB1
        '
        resources.ApplyResources(Me.PictureBoxLB1, "PictureBoxLB1")
        Me.PictureBoxLB1.Name = "PictureBoxLB1"
        '
        'PictureBoxTimeUp
        '
        resources.ApplyResources(Me.PictureBoxTimeUp, "PictureBoxTimeUp")
        Me.PictureBoxTimeUp.Name = "PictureBoxTimeUp"
        '
        'PictureBoxTimeLo
        '
        resources.ApplyResources(Me.PictureBoxTimeLo, "PictureBoxTimeLo")
        Me.PictureBoxTimeLo.Name = "PictureBoxTimeLo"
        '
        'PictureBoxDayUp
        '
        resources.ApplyResources(Me.PictureBoxDayUp, "PictureBoxDayUp")
        Me.PictureBoxDayUp.Name = "PictureBoxDayUp"
        '
        'PictureBoxDayLo
        '
        resources.ApplyResources(Me.PictureBoxDayLo, "PictureBoxDayLo")
        Me.PictureBoxDayLo.Name = "PictureBoxDayLo"
        '
        'PictureBoxMonthUp
        '
        resources.ApplyResources(Me.PictureBoxMonthUp, "PictureBoxMonthUp")
        Me.PictureBoxMonthUp.Name = "PictureBoxMonthUp"
        '
        'PictureBoxMonthLo
        '
        resources.ApplyResources(Me.PictureBoxMonthLo, "PictureBoxMonthLo")
        Me.PictureBoxMonthLo.Name = "PictureBoxMonthLo"
        '
        'PictureBoxYearUp
        '
        resources.ApplyResources(Me.PictureBoxYearUp, "PictureBoxYearUp")
        Me.PictureBoxYearUp.Name = "PictureBoxYearUp"
        '
        'PictureBoxYearLo
        '
        resources.ApplyResources(Me.PictureBoxYearLo, "PictureBoxYearLo")
        Me.PictureBoxYearLo.Name = "PictureBoxYearLo"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxDay
        '
        resources.ApplyResources(Me.TextBoxDay, "TextBoxDay")
        Me.TextBoxDay.Name = "TextBoxDay"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxMonth
        '
        resources.ApplyResources(Me.TextBoxMonth, "TextBoxMonth")
        Me.TextBoxMonth.Name = "TextBoxMonth"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxYear
        '
        resources.ApplyResources(Me.TextBoxYear, "TextBoxYear")
        Me.TextBoxYear.Name = "TextBoxYear"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBoxHour
        '
        resources.ApplyResources(Me.TextBoxHour, "TextBoxHour")
        Me.TextBoxHour.Name = "TextBoxHour"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TextBoxMinute
        '
        resources.ApplyResources(Me.TextBoxMinute, "TextBoxMinute")
        Me.TextBoxMinute.Name = "TextBoxMinute"
        '
        'ButtonNow
        '
        resources.ApplyResources(Me.ButtonNow, "ButtonNow")
        Me.ButtonNow.Name = "ButtonNow"
        '
        'ButtonCal
        '
        resources.ApplyResources(Me.ButtonCal, "ButtonCal")
        Me.ButtonCal.Name = "ButtonCal"
        '
        'RadioButtonMale
        '
        Me.RadioButtonMale.Checked = True
        resources.ApplyResources(Me.RadioButtonMale, "RadioButtonMale")
        Me.RadioButtonMale.Name = "RadioButtonMale"
        Me.RadioButtonMale.TabStop = False
        '
        'RadioButtonFemale
        '
        resources.ApplyResources(Me.RadioButtonFemale, "RadioButtonFemale")
        Me.RadioButtonFemale.Name = "RadioButtonFemale"
        Me.RadioButtonFemale.TabStop = False
        '
        'ButtonDay
        '
        resources.ApplyResources(Me.ButtonDay, "ButtonDay")
        Me.ButtonDay.Name = "ButtonDay"
        '
        'ButtonTime
        '
        resources.ApplyResources(Me.ButtonTime, "ButtonTime")
        Me.ButtonTime.Name = "ButtonTime"
        '
        'ButtonGo
        '
        resources.ApplyResources(Me.ButtonGo, "ButtonGo")
        Me.ButtonGo.Name = "ButtonGo"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonDateCancel)
        Me.Panel2.Controls.Add(Me.ButtonDateSelect)
        Me.Panel2.Controls.Add(Me.MonthCalendar1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ButtonDateCancel
        '
        resources.ApplyResources(Me.ButtonDateCancel, "ButtonDateCancel")
        Me.ButtonDateCancel.Name = "ButtonDateCancel"
        '
        'ButtonDateSelect
        '
        resources.ApplyResources(Me.ButtonDateSelect, "ButtonDateSelect")
        Me.ButtonDateSelect.Name = "ButtonDateSelect"
        '
        'MonthCalendar1
        '
        resources.ApplyResources(Me.MonthCalendar1, "MonthCalendar1")
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        '
        'PanelSelectDate
        '
        Me.PanelSelectDate.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelSelectDate.Controls.Add(Me.Label8)
        Me.PanelSelectDate.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.PanelSelectDate, "PanelSelectDate")
        Me.PanelSelectDate.Name = "PanelSelectDate"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Name = "Label8"
        '
        'PanelSelectTime
        '
        Me.PanelSelectTime.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelSelectTime.Controls.Add(Me.Label7)
        Me.PanelSelectTime.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.PanelSelectTime, "PanelSelectTime")
        Me.PanelSelectTime.Name = "PanelSelectTime"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Name = "Label7"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonTimeCancel)
        Me.Panel1.Controls.Add(Me.ButtonTimeSelect)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.NumericUpDownMin)
        Me.Panel1.Controls.Add(Me.NumericUpDownHour)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ButtonTimeCancel
        '
        resources.ApplyResources(Me.ButtonTimeCancel, "ButtonTimeCancel")
        Me.ButtonTimeCancel.Name = "ButtonTimeCancel"
        '
        'ButtonTimeSelect
        '
        resources.ApplyResources(Me.ButtonTimeSelect, "ButtonTimeSelect")
        Me.ButtonTimeSelect.Name = "ButtonTimeSelect"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'NumericUpDownMin
        '
        resources.ApplyResources(Me.NumericUpDownMin, "NumericUpDownMin")
        Me.NumericUpDownMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMin.Name = "NumericUpDownMin"
        '
        'NumericUpDownHour
        '
        resources.ApplyResources(Me.NumericUpDownHour, "NumericUpDownHour")
        Me.NumericUpDownHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownHour.Name = "NumericUpDownHour"
        '
        'ImageListUp
        '
        resources.ApplyResources(Me.ImageListUp, "ImageListUp")
        Me.ImageListUp.Images.Clear()
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.ImageListUp.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        '
        'ImageListLow
        '
        resources.ApplyResources(Me.ImageListLow, "ImageListLow")
        Me.ImageListLow.Images.Clear()
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource17"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource18"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource19"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource20"), System.Drawing.Image))
        Me.ImageListLow.Images.Add(CType(resources.GetObject("resource21"), System.Drawing.Image))
        '
        'TextBoxLS8
        '
        Me.TextBoxLS8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS8, "TextBoxLS8")
        Me.TextBoxLS8.Name = "TextBoxLS8"
        '
        'TextBoxLS7
        '
        Me.TextBoxLS7.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS7, "TextBoxLS7")
        Me.TextBoxLS7.Name = "TextBoxLS7"
        '
        'TextBoxLS6
        '
        Me.TextBoxLS6.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS6, "TextBoxLS6")
        Me.TextBoxLS6.Name = "TextBoxLS6"
        '
        'TextBoxLS5
        '
        Me.TextBoxLS5.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS5, "TextBoxLS5")
        Me.TextBoxLS5.Name = "TextBoxLS5"
        '
        'TextBoxLS4
        '
        Me.TextBoxLS4.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS4, "TextBoxLS4")
        Me.TextBoxLS4.Name = "TextBoxLS4"
        '
        'TextBoxLS3
        '
        Me.TextBoxLS3.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS3, "TextBoxLS3")
        Me.TextBoxLS3.Name = "TextBoxLS3"
        '
        'TextBoxLS2
        '
        Me.TextBoxLS2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS2, "TextBoxLS2")
        Me.TextBoxLS2.Name = "TextBoxLS2"
        '
        'TextBoxLS1
        '
        Me.TextBoxLS1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLS1, "TextBoxLS1")
        Me.TextBoxLS1.Name = "TextBoxLS1"
        '
        'TextBoxLB8
        '
        Me.TextBoxLB8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB8, "TextBoxLB8")
        Me.TextBoxLB8.Name = "TextBoxLB8"
        '
        'TextBoxLB7
        '
        Me.TextBoxLB7.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB7, "TextBoxLB7")
        Me.TextBoxLB7.Name = "TextBoxLB7"
        '
        'TextBoxLB6
        '
        Me.TextBoxLB6.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB6, "TextBoxLB6")
        Me.TextBoxLB6.Name = "TextBoxLB6"
        '
        'TextBoxLB5
        '
        Me.TextBoxLB5.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB5, "TextBoxLB5")
        Me.TextBoxLB5.Name = "TextBoxLB5"
        '
        'TextBoxLB4
        '
        Me.TextBoxLB4.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB4, "TextBoxLB4")
        Me.TextBoxLB4.Name = "TextBoxLB4"
        '
        'TextBoxLB3
        '
        Me.TextBoxLB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB3, "TextBoxLB3")
        Me.TextBoxLB3.Name = "TextBoxLB3"
        '
        'TextBoxLB2
        '
        Me.TextBoxLB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB2, "TextBoxLB2")
        Me.TextBoxLB2.Name = "TextBoxLB2"
        '
        'TextBoxLB1
        '
        Me.TextBoxLB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLB1, "TextBoxLB1")
        Me.TextBoxLB1.Name = "TextBoxLB1"
        '
        'TextBoxLP
        '
        Me.TextBoxLP.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBoxLP, "TextBoxLP")
        Me.TextBoxLP.Name = "TextBoxLP"
        '
        'PanelLogo
        '
        Me.PanelLogo.Controls.Add(Me.Label9)
        Me.PanelLogo.Controls.Add(Me.Label10)
        Me.PanelLogo.Controls.Add(Me.Label11)
        Me.PanelLogo.Controls.Add(Me.PictureBoxLogo)
        resources.ApplyResources(Me.PanelLogo, "PanelLogo")
        Me.PanelLogo.Name = "PanelLogo"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'PictureBoxLogo
        '
        resources.ApplyResources(Me.PictureBoxLogo, "PictureBoxLogo")
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PanelLogo)
        Me.Controls.Add(Me.TextBoxLP)
        Me.Controls.Add(Me.TextBoxLB1)
        Me.Controls.Add(Me.TextBoxLB2)
        Me.Controls.Add(Me.TextBoxLB3)
        Me.Controls.Add(Me.TextBoxLB4)
        Me.Controls.Add(Me.TextBoxLB5)
        Me.Controls.Add(Me.TextBoxLB6)
        Me.Controls.Add(Me.TextBoxLB7)
        Me.Controls.Add(Me.TextBoxLB8)
        Me.Controls.Add(Me.TextBoxLS1)
        Me.Controls.Add(Me.TextBoxLS2)
        Me.Controls.Add(Me.TextBoxLS3)
        Me.Controls.Add(Me.TextBoxLS4)
        Me.Controls.Add(Me.TextBoxLS5)
        Me.Controls.Add(Me.TextBoxLS6)
        Me.Controls.Add(Me.TextBoxLS7)
        Me.Controls.Add(Me.TextBoxLS8)
        Me.Controls.Add(Me.PanelSelectTime)
        Me.Controls.Add(Me.PanelSelectDate)
        Me.Controls.Add(Me.PictureBoxYearLo)
        Me.Controls.Add(Me.PictureBoxYearUp)
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.PictureBoxMonthLo)
        Me.Controls.Add(Me.ButtonTime)
        Me.Controls.Add(Me.PictureBoxMonthUp)
        Me.Controls.Add(Me.ButtonDay)
        Me.Controls.Add(Me.PictureBoxDayLo)
        Me.Controls.Add(Me.RadioButtonFemale)
        Me.Controls.Add(Me.PictureBoxDayUp)
        Me.Controls.Add(Me.RadioButtonMale)
        Me.Controls.Add(Me.PictureBoxTimeLo)
        Me.Controls.Add(Me.ButtonCal)
        Me.Controls.Add(Me.PictureBoxTimeUp)
        Me.Controls.Add(Me.ButtonNow)
        Me.Controls.Add(Me.PictureBoxLB3)
        Me.Controls.Add(Me.TextBoxMinute)
        Me.Controls.Add(Me.PictureBoxLB4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBoxLB5)
        Me.Controls.Add(Me.TextBoxHour)
        Me.Controls.Add(Me.PictureBoxLB6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBoxLB7)
        Me.Controls.Add(Me.TextBoxYear)
        Me.Controls.Add(Me.PictureBoxLS3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBoxLS4)
        Me.Controls.Add(Me.TextBoxMonth)
        Me.Controls.Add(Me.PictureBoxLS5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBoxLS6)
        Me.Controls.Add(Me.TextBoxDay)
        Me.Controls.Add(Me.PictureBoxLS7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxLB1)
        Me.Controls.Add(Me.PictureBoxLB2)
        Me.Controls.Add(Me.PictureBoxLB8)
        Me.Controls.Add(Me.PictureBoxLS1)
        Me.Controls.Add(Me.PictureBoxLS2)
        Me.Controls.Add(Me.PictureBoxLS8)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Panel2.ResumeLayout(False)
        Me.PanelSelectDate.ResumeLayout(False)
        Me.PanelSelectTime.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelLogo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_1 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_2 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_3 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_4 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_5 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_6 = New System.Windows.Forms.MenuItem
        Me.MenuItem1_7 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_2 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_4 = New System.Windows.Forms.MenuItem
        Me.PictureBoxY2Up = New System.Windows.Forms.PictureBox
        Me.PictureBoxY2Lo = New System.Windows.Forms.PictureBox
        Me.PictureBoxYearLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxYearUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxMonthLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxMonthUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxDayLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxDayUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxTimeLo = New System.Windows.Forms.PictureBox
        Me.PictureBoxTimeUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxM8 = New System.Windows.Forms.PictureBox
        Me.TextBoxU8 = New System.Windows.Forms.TextBox
        Me.PictureBoxM7 = New System.Windows.Forms.PictureBox
        Me.TextBoxU6 = New System.Windows.Forms.TextBox
        Me.PictureBoxM6 = New System.Windows.Forms.PictureBox
        Me.TextBoxU5 = New System.Windows.Forms.TextBox
        Me.PictureBoxM5 = New System.Windows.Forms.PictureBox
        Me.TextBoxU4 = New System.Windows.Forms.TextBox
        Me.PictureBoxM4 = New System.Windows.Forms.PictureBox
        Me.TextBoxU3 = New System.Windows.Forms.TextBox
        Me.PictureBoxM3 = New System.Windows.Forms.PictureBox
        Me.TextBoxU2 = New System.Windows.Forms.TextBox
        Me.PictureBoxM2 = New System.Windows.Forms.PictureBox
        Me.TextBoxU1 = New System.Windows.Forms.TextBox
        Me.PictureBoxM1 = New System.Windows.Forms.PictureBox
        Me.TextBoxL4 = New System.Windows.Forms.TextBox
        Me.TextBoxL3 = New System.Windows.Forms.TextBox
        Me.TextBoxL2 = New System.Windows.Forms.TextBox
        Me.TextBoxL1 = New System.Windows.Forms.TextBox
        Me.TextBoxMsg = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.ButtonCal = New System.Windows.Forms.Button
        Me.ButtonTime = New System.Windows.Forms.Button
        Me.ButtonDay = New System.Windows.Forms.Button
        Me.TextBoxBirthYear = New System.Windows.Forms.TextBox
        Me.TextBoxSit = New System.Windows.Forms.TextBox
        Me.TextBoxDoing = New System.Windows.Forms.TextBox
        Me.TextBoxFront = New System.Windows.Forms.TextBox
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.TextBoxL5 = New System.Windows.Forms.TextBox
        Me.TextBoxL6 = New System.Windows.Forms.TextBox
        Me.TextBoxL7 = New System.Windows.Forms.TextBox
        Me.TextBoxL8 = New System.Windows.Forms.TextBox
        Me.TextBoxT1 = New System.Windows.Forms.TextBox
        Me.TextBoxT2 = New System.Windows.Forms.TextBox
        Me.TextBoxT3 = New System.Windows.Forms.TextBox
        Me.TextBoxT4 = New System.Windows.Forms.TextBox
        Me.TextBoxHour = New System.Windows.Forms.TextBox
        Me.TextBoxMinute = New System.Windows.Forms.TextBox
        Me.TextBoxDay = New System.Windows.Forms.TextBox
        Me.TextBoxMonth = New System.Windows.Forms.TextBox
        Me.TextBoxYear = New System.Windows.Forms.TextBox
        Me.PanelSelectTime = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonTimeCancel = New System.Windows.Forms.Button
        Me.ButtonTimeSelect = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDownMin = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHour = New System.Windows.Forms.NumericUpDown
        Me.PanelSelectDate = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButtonDateCancel = New System.Windows.Forms.Button
        Me.ButtonDateSelect = New System.Windows.Forms.Button
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.TextBoxDate = New System.Windows.Forms.TextBox
        Me.PanelSelectTime.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelSelectDate.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_1)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem1_7)
        Me.MenuItem1.Text = "ตรวจสอบฤกษ์"
        '
        'MenuItem1_1
        '
        Me.MenuItem1_1.Text = "ชี่ ธาตุสัมพันธ์"
        '
        'MenuItem1_2
        '
        Me.MenuItem1_2.Text = "ชี่สัมพันธ์ 5,10,15"
        '
        'MenuItem1_3
        '
        Me.MenuItem1_3.Text = "ชี่เดียวกัน"
        '
        'MenuItem1_4
        '
        Me.MenuItem1_4.Text = "ชี่รวม"
        '
        'MenuItem1_5
        '
        Me.MenuItem1_5.Text = "ยุคสัมพันธ์ 10"
        '
        'MenuItem1_6
        '
        Me.MenuItem1_6.Text = "ยุคเดียวกัน"
        '
        'MenuItem1_7
        '
        Me.MenuItem1_7.Text = "ยุคคู่ภาคี 1-3,2-4,6-8,7-9"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_1)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_2)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_4)
        Me.MenuItem2.Text = "ฤกษ์เดือนนี้"
        '
        'MenuItem2_1
        '
        Me.MenuItem2_1.Text = "ทิศทำการ"
        '
        'MenuItem2_2
        '
        Me.MenuItem2_2.Text = "ทิศนั่ง"
        '
        'MenuItem2_3
        '
        Me.MenuItem2_3.Text = "ทิศหัน"
        '
        'MenuItem2_4
        '
        Me.MenuItem2_4.Text = "ฤกษ์ทั่วไปเฉพาะวัน"
        '
        'PictureBoxY2Up
        '
        Me.PictureBoxY2Up.Location = New System.Drawing.Point(211, 8)
        Me.PictureBoxY2Up.Name = "PictureBoxY2Up"
        Me.PictureBoxY2Up.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxY2Lo
        '
        Me.PictureBoxY2Lo.Location = New System.Drawing.Point(211, 40)
        Me.PictureBoxY2Lo.Name = "PictureBoxY2Lo"
        Me.PictureBoxY2Lo.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxYearLo
        '
        Me.PictureBoxYearLo.Location = New System.Drawing.Point(93, 40)
        Me.PictureBoxYearLo.Name = "PictureBoxYearLo"
        Me.PictureBoxYearLo.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxYearUp
        '
        Me.PictureBoxYearUp.Location = New System.Drawing.Point(93, 8)
        Me.PictureBoxYearUp.Name = "PictureBoxYearUp"
        Me.PictureBoxYearUp.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxMonthLo
        '
        Me.PictureBoxMonthLo.Location = New System.Drawing.Point(63, 40)
        Me.PictureBoxMonthLo.Name = "PictureBoxMonthLo"
        Me.PictureBoxMonthLo.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxMonthUp
        '
        Me.PictureBoxMonthUp.Location = New System.Drawing.Point(63, 8)
        Me.PictureBoxMonthUp.Name = "PictureBoxMonthUp"
        Me.PictureBoxMonthUp.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxDayLo
        '
        Me.PictureBoxDayLo.Location = New System.Drawing.Point(33, 40)
        Me.PictureBoxDayLo.Name = "PictureBoxDayLo"
        Me.PictureBoxDayLo.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxDayUp
        '
        Me.PictureBoxDayUp.Location = New System.Drawing.Point(33, 8)
        Me.PictureBoxDayUp.Name = "PictureBoxDayUp"
        Me.PictureBoxDayUp.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxTimeLo
        '
        Me.PictureBoxTimeLo.Location = New System.Drawing.Point(3, 40)
        Me.PictureBoxTimeLo.Name = "PictureBoxTimeLo"
        Me.PictureBoxTimeLo.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxTimeUp
        '
        Me.PictureBoxTimeUp.Location = New System.Drawing.Point(3, 8)
        Me.PictureBoxTimeUp.Name = "PictureBoxTimeUp"
        Me.PictureBoxTimeUp.Size = New System.Drawing.Size(24, 26)
        '
        'PictureBoxM8
        '
        Me.PictureBoxM8.Location = New System.Drawing.Point(3, 87)
        Me.PictureBoxM8.Name = "PictureBoxM8"
        Me.PictureBoxM8.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU8
        '
        Me.TextBoxU8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU8.Enabled = False
        Me.TextBoxU8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU8.Location = New System.Drawing.Point(-5, 69)
        Me.TextBoxU8.Name = "TextBoxU8"
        Me.TextBoxU8.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU8.TabIndex = 255
        '
        'PictureBoxM7
        '
        Me.PictureBoxM7.Location = New System.Drawing.Point(33, 87)
        Me.PictureBoxM7.Name = "PictureBoxM7"
        Me.PictureBoxM7.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU6
        '
        Me.TextBoxU6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU6.Enabled = False
        Me.TextBoxU6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU6.Location = New System.Drawing.Point(55, 69)
        Me.TextBoxU6.Name = "TextBoxU6"
        Me.TextBoxU6.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU6.TabIndex = 260
        '
        'PictureBoxM6
        '
        Me.PictureBoxM6.Location = New System.Drawing.Point(63, 87)
        Me.PictureBoxM6.Name = "PictureBoxM6"
        Me.PictureBoxM6.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU5
        '
        Me.TextBoxU5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU5.Enabled = False
        Me.TextBoxU5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU5.Location = New System.Drawing.Point(85, 69)
        Me.TextBoxU5.Name = "TextBoxU5"
        Me.TextBoxU5.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU5.TabIndex = 263
        '
        'PictureBoxM5
        '
        Me.PictureBoxM5.Location = New System.Drawing.Point(93, 87)
        Me.PictureBoxM5.Name = "PictureBoxM5"
        Me.PictureBoxM5.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU4
        '
        Me.TextBoxU4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU4.Enabled = False
        Me.TextBoxU4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU4.Location = New System.Drawing.Point(115, 69)
        Me.TextBoxU4.Name = "TextBoxU4"
        Me.TextBoxU4.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU4.TabIndex = 266
        '
        'PictureBoxM4
        '
        Me.PictureBoxM4.Location = New System.Drawing.Point(123, 87)
        Me.PictureBoxM4.Name = "PictureBoxM4"
        Me.PictureBoxM4.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU3
        '
        Me.TextBoxU3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU3.Enabled = False
        Me.TextBoxU3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU3.Location = New System.Drawing.Point(165, 69)
        Me.TextBoxU3.Name = "TextBoxU3"
        Me.TextBoxU3.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU3.TabIndex = 269
        '
        'PictureBoxM3
        '
        Me.PictureBoxM3.Location = New System.Drawing.Point(153, 87)
        Me.PictureBoxM3.Name = "PictureBoxM3"
        Me.PictureBoxM3.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU2
        '
        Me.TextBoxU2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU2.Enabled = False
        Me.TextBoxU2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU2.Location = New System.Drawing.Point(195, 69)
        Me.TextBoxU2.Name = "TextBoxU2"
        Me.TextBoxU2.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU2.TabIndex = 272
        '
        'PictureBoxM2
        '
        Me.PictureBoxM2.Location = New System.Drawing.Point(183, 87)
        Me.PictureBoxM2.Name = "PictureBoxM2"
        Me.PictureBoxM2.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxU1
        '
        Me.TextBoxU1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU1.Enabled = False
        Me.TextBoxU1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxU1.Location = New System.Drawing.Point(225, 69)
        Me.TextBoxU1.Name = "TextBoxU1"
        Me.TextBoxU1.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxU1.TabIndex = 275
        '
        'PictureBoxM1
        '
        Me.PictureBoxM1.Location = New System.Drawing.Point(213, 87)
        Me.PictureBoxM1.Name = "PictureBoxM1"
        Me.PictureBoxM1.Size = New System.Drawing.Size(24, 52)
        '
        'TextBoxL4
        '
        Me.TextBoxL4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL4.Enabled = False
        Me.TextBoxL4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL4.Location = New System.Drawing.Point(137, 138)
        Me.TextBoxL4.Name = "TextBoxL4"
        Me.TextBoxL4.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL4.TabIndex = 277
        '
        'TextBoxL3
        '
        Me.TextBoxL3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL3.Enabled = False
        Me.TextBoxL3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL3.Location = New System.Drawing.Point(167, 138)
        Me.TextBoxL3.Name = "TextBoxL3"
        Me.TextBoxL3.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL3.TabIndex = 278
        '
        'TextBoxL2
        '
        Me.TextBoxL2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL2.Enabled = False
        Me.TextBoxL2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL2.Location = New System.Drawing.Point(197, 138)
        Me.TextBoxL2.Name = "TextBoxL2"
        Me.TextBoxL2.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL2.TabIndex = 279
        '
        'TextBoxL1
        '
        Me.TextBoxL1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL1.Enabled = False
        Me.TextBoxL1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL1.Location = New System.Drawing.Point(227, 139)
        Me.TextBoxL1.Name = "TextBoxL1"
        Me.TextBoxL1.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL1.TabIndex = 280
        '
        'TextBoxMsg
        '
        Me.TextBoxMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMsg.Enabled = False
        Me.TextBoxMsg.Location = New System.Drawing.Point(3, 178)
        Me.TextBoxMsg.Name = "TextBoxMsg"
        Me.TextBoxMsg.Size = New System.Drawing.Size(234, 21)
        Me.TextBoxMsg.TabIndex = 281
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.Text = "ทิศนั่ง"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.Text = "ทิศหัน"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(77, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 20)
        Me.Label3.Text = "ทิศทำการ"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(163, 202)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 20)
        Me.Label4.Text = "ปีเกิด"
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(3, 244)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(45, 20)
        Me.ButtonBack.TabIndex = 100
        Me.ButtonBack.Text = "กลับ"
        '
        'ButtonCal
        '
        Me.ButtonCal.Location = New System.Drawing.Point(53, 244)
        Me.ButtonCal.Name = "ButtonCal"
        Me.ButtonCal.Size = New System.Drawing.Size(45, 20)
        Me.ButtonCal.TabIndex = 110
        Me.ButtonCal.Text = "Cal"
        '
        'ButtonTime
        '
        Me.ButtonTime.Location = New System.Drawing.Point(123, 244)
        Me.ButtonTime.Name = "ButtonTime"
        Me.ButtonTime.Size = New System.Drawing.Size(45, 20)
        Me.ButtonTime.TabIndex = 130
        Me.ButtonTime.Text = "เวลา"
        '
        'ButtonDay
        '
        Me.ButtonDay.Location = New System.Drawing.Point(175, 244)
        Me.ButtonDay.Name = "ButtonDay"
        Me.ButtonDay.Size = New System.Drawing.Size(45, 20)
        Me.ButtonDay.TabIndex = 140
        Me.ButtonDay.Text = "วัน"
        '
        'TextBoxBirthYear
        '
        Me.TextBoxBirthYear.Location = New System.Drawing.Point(196, 199)
        Me.TextBoxBirthYear.MaxLength = 4
        Me.TextBoxBirthYear.Name = "TextBoxBirthYear"
        Me.TextBoxBirthYear.Size = New System.Drawing.Size(39, 21)
        Me.TextBoxBirthYear.TabIndex = 30
        '
        'TextBoxSit
        '
        Me.TextBoxSit.Location = New System.Drawing.Point(42, 198)
        Me.TextBoxSit.MaxLength = 3
        Me.TextBoxSit.Name = "TextBoxSit"
        Me.TextBoxSit.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxSit.TabIndex = 10
        '
        'TextBoxDoing
        '
        Me.TextBoxDoing.Location = New System.Drawing.Point(133, 198)
        Me.TextBoxDoing.MaxLength = 3
        Me.TextBoxDoing.Name = "TextBoxDoing"
        Me.TextBoxDoing.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxDoing.TabIndex = 20
        '
        'TextBoxFront
        '
        Me.TextBoxFront.Location = New System.Drawing.Point(42, 221)
        Me.TextBoxFront.MaxLength = 3
        Me.TextBoxFront.Name = "TextBoxFront"
        Me.TextBoxFront.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxFront.TabIndex = 40
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 52)
        Me.ImageList1.Images.Clear()
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource17"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource18"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource19"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource20"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource21"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource22"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource23"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource24"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource25"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource26"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource27"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource28"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource29"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource30"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource31"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource32"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource33"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource34"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource35"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource36"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource37"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource38"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource39"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource40"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource41"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource42"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource43"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource44"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource45"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource46"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource47"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource48"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource49"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource50"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource51"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource52"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource53"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource54"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource55"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource56"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource57"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource58"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource59"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource60"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource61"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource62"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource63"), System.Drawing.Image))
        '
        'TextBoxL5
        '
        Me.TextBoxL5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL5.Enabled = False
        Me.TextBoxL5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL5.Location = New System.Drawing.Point(107, 138)
        Me.TextBoxL5.Name = "TextBoxL5"
        Me.TextBoxL5.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL5.TabIndex = 323
        '
        'TextBoxL6
        '
        Me.TextBoxL6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL6.Enabled = False
        Me.TextBoxL6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL6.Location = New System.Drawing.Point(77, 137)
        Me.TextBoxL6.Name = "TextBoxL6"
        Me.TextBoxL6.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL6.TabIndex = 322
        '
        'TextBoxL7
        '
        Me.TextBoxL7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL7.Enabled = False
        Me.TextBoxL7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL7.Location = New System.Drawing.Point(47, 137)
        Me.TextBoxL7.Name = "TextBoxL7"
        Me.TextBoxL7.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL7.TabIndex = 321
        '
        'TextBoxL8
        '
        Me.TextBoxL8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL8.Enabled = False
        Me.TextBoxL8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxL8.Location = New System.Drawing.Point(17, 137)
        Me.TextBoxL8.Name = "TextBoxL8"
        Me.TextBoxL8.Size = New System.Drawing.Size(12, 19)
        Me.TextBoxL8.TabIndex = 320
        '
        'TextBoxT1
        '
        Me.TextBoxT1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT1.Enabled = False
        Me.TextBoxT1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxT1.Location = New System.Drawing.Point(217, 156)
        Me.TextBoxT1.Name = "TextBoxT1"
        Me.TextBoxT1.Size = New System.Drawing.Size(20, 19)
        Me.TextBoxT1.TabIndex = 324
        '
        'TextBoxT2
        '
        Me.TextBoxT2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT2.Enabled = False
        Me.TextBoxT2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxT2.Location = New System.Drawing.Point(187, 156)
        Me.TextBoxT2.Name = "TextBoxT2"
        Me.TextBoxT2.Size = New System.Drawing.Size(20, 19)
        Me.TextBoxT2.TabIndex = 325
        '
        'TextBoxT3
        '
        Me.TextBoxT3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT3.Enabled = False
        Me.TextBoxT3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxT3.Location = New System.Drawing.Point(157, 156)
        Me.TextBoxT3.Name = "TextBoxT3"
        Me.TextBoxT3.Size = New System.Drawing.Size(20, 19)
        Me.TextBoxT3.TabIndex = 326
        '
        'TextBoxT4
        '
        Me.TextBoxT4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT4.Enabled = False
        Me.TextBoxT4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxT4.Location = New System.Drawing.Point(127, 156)
        Me.TextBoxT4.Name = "TextBoxT4"
        Me.TextBoxT4.Size = New System.Drawing.Size(20, 19)
        Me.TextBoxT4.TabIndex = 327
        '
        'TextBoxHour
        '
        Me.TextBoxHour.Enabled = False
        Me.TextBoxHour.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxHour.Location = New System.Drawing.Point(42, 297)
        Me.TextBoxHour.Name = "TextBoxHour"
        Me.TextBoxHour.Size = New System.Drawing.Size(24, 19)
        Me.TextBoxHour.TabIndex = 350
        Me.TextBoxHour.Visible = False
        '
        'TextBoxMinute
        '
        Me.TextBoxMinute.Enabled = False
        Me.TextBoxMinute.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxMinute.Location = New System.Drawing.Point(76, 297)
        Me.TextBoxMinute.Name = "TextBoxMinute"
        Me.TextBoxMinute.Size = New System.Drawing.Size(24, 19)
        Me.TextBoxMinute.TabIndex = 351
        Me.TextBoxMinute.Visible = False
        '
        'TextBoxDay
        '
        Me.TextBoxDay.Enabled = False
        Me.TextBoxDay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxDay.Location = New System.Drawing.Point(104, 297)
        Me.TextBoxDay.Name = "TextBoxDay"
        Me.TextBoxDay.Size = New System.Drawing.Size(24, 19)
        Me.TextBoxDay.TabIndex = 354
        Me.TextBoxDay.Visible = False
        '
        'TextBoxMonth
        '
        Me.TextBoxMonth.Enabled = False
        Me.TextBoxMonth.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxMonth.Location = New System.Drawing.Point(134, 297)
        Me.TextBoxMonth.Name = "TextBoxMonth"
        Me.TextBoxMonth.Size = New System.Drawing.Size(24, 19)
        Me.TextBoxMonth.TabIndex = 357
        Me.TextBoxMonth.Visible = False
        '
        'TextBoxYear
        '
        Me.TextBoxYear.Enabled = False
        Me.TextBoxYear.Location = New System.Drawing.Point(162, 297)
        Me.TextBoxYear.MaxLength = 4
        Me.TextBoxYear.Name = "TextBoxYear"
        Me.TextBoxYear.Size = New System.Drawing.Size(39, 21)
        Me.TextBoxYear.TabIndex = 360
        Me.TextBoxYear.Visible = False
        '
        'PanelSelectTime
        '
        Me.PanelSelectTime.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelSelectTime.Controls.Add(Me.Label8)
        Me.PanelSelectTime.Controls.Add(Me.Panel1)
        Me.PanelSelectTime.Location = New System.Drawing.Point(320, 267)
        Me.PanelSelectTime.Name = "PanelSelectTime"
        Me.PanelSelectTime.Size = New System.Drawing.Size(174, 102)
        Me.PanelSelectTime.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(51, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.Text = "Select time"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonTimeCancel)
        Me.Panel1.Controls.Add(Me.ButtonTimeSelect)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.NumericUpDownMin)
        Me.Panel1.Controls.Add(Me.NumericUpDownHour)
        Me.Panel1.Location = New System.Drawing.Point(7, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(162, 70)
        '
        'ButtonTimeCancel
        '
        Me.ButtonTimeCancel.Location = New System.Drawing.Point(87, 41)
        Me.ButtonTimeCancel.Name = "ButtonTimeCancel"
        Me.ButtonTimeCancel.Size = New System.Drawing.Size(72, 20)
        Me.ButtonTimeCancel.TabIndex = 101
        Me.ButtonTimeCancel.Text = "Cancel"
        '
        'ButtonTimeSelect
        '
        Me.ButtonTimeSelect.Location = New System.Drawing.Point(3, 41)
        Me.ButtonTimeSelect.Name = "ButtonTimeSelect"
        Me.ButtonTimeSelect.Size = New System.Drawing.Size(72, 20)
        Me.ButtonTimeSelect.TabIndex = 101
        Me.ButtonTimeSelect.Text = "Select"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(63, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 20)
        Me.Label9.Text = ":"
        '
        'NumericUpDownMin
        '
        Me.NumericUpDownMin.Location = New System.Drawing.Point(79, 8)
        Me.NumericUpDownMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMin.Name = "NumericUpDownMin"
        Me.NumericUpDownMin.Size = New System.Drawing.Size(50, 22)
        Me.NumericUpDownMin.TabIndex = 1
        '
        'NumericUpDownHour
        '
        Me.NumericUpDownHour.Location = New System.Drawing.Point(8, 8)
        Me.NumericUpDownHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownHour.Name = "NumericUpDownHour"
        Me.NumericUpDownHour.Size = New System.Drawing.Size(50, 22)
        Me.NumericUpDownHour.TabIndex = 0
        '
        'PanelSelectDate
        '
        Me.PanelSelectDate.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelSelectDate.Controls.Add(Me.Label10)
        Me.PanelSelectDate.Controls.Add(Me.Panel2)
        Me.PanelSelectDate.Location = New System.Drawing.Point(300, 26)
        Me.PanelSelectDate.Name = "PanelSelectDate"
        Me.PanelSelectDate.Size = New System.Drawing.Size(184, 223)
        Me.PanelSelectDate.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(56, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.Text = "Select date"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonDateCancel)
        Me.Panel2.Controls.Add(Me.ButtonDateSelect)
        Me.Panel2.Controls.Add(Me.MonthCalendar1)
        Me.Panel2.Location = New System.Drawing.Point(5, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 192)
        '
        'ButtonDateCancel
        '
        Me.ButtonDateCancel.Location = New System.Drawing.Point(94, 158)
        Me.ButtonDateCancel.Name = "ButtonDateCancel"
        Me.ButtonDateCancel.Size = New System.Drawing.Size(72, 20)
        Me.ButtonDateCancel.TabIndex = 100
        Me.ButtonDateCancel.Text = "Cancel"
        '
        'ButtonDateSelect
        '
        Me.ButtonDateSelect.Location = New System.Drawing.Point(11, 158)
        Me.ButtonDateSelect.Name = "ButtonDateSelect"
        Me.ButtonDateSelect.Size = New System.Drawing.Size(72, 20)
        Me.ButtonDateSelect.TabIndex = 99
        Me.ButtonDateSelect.Text = "Select"
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(6, 3)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.Size = New System.Drawing.Size(163, 149)
        Me.MonthCalendar1.TabIndex = 98
        '
        'TextBoxDate
        '
        Me.TextBoxDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDate.Enabled = False
        Me.TextBoxDate.Location = New System.Drawing.Point(105, 221)
        Me.TextBoxDate.MaxLength = 4
        Me.TextBoxDate.Name = "TextBoxDate"
        Me.TextBoxDate.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxDate.TabIndex = 386
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxDate)
        Me.Controls.Add(Me.PanelSelectTime)
        Me.Controls.Add(Me.PanelSelectDate)
        Me.Controls.Add(Me.TextBoxYear)
        Me.Controls.Add(Me.TextBoxMonth)
        Me.Controls.Add(Me.TextBoxDay)
        Me.Controls.Add(Me.TextBoxMinute)
        Me.Controls.Add(Me.TextBoxHour)
        Me.Controls.Add(Me.TextBoxT4)
        Me.Controls.Add(Me.TextBoxT3)
        Me.Controls.Add(Me.TextBoxT2)
        Me.Controls.Add(Me.TextBoxT1)
        Me.Controls.Add(Me.TextBoxL5)
        Me.Controls.Add(Me.TextBoxL6)
        Me.Controls.Add(Me.TextBoxL7)
        Me.Controls.Add(Me.TextBoxL8)
        Me.Controls.Add(Me.TextBoxFront)
        Me.Controls.Add(Me.TextBoxDoing)
        Me.Controls.Add(Me.TextBoxSit)
        Me.Controls.Add(Me.TextBoxBirthYear)
        Me.Controls.Add(Me.ButtonTime)
        Me.Controls.Add(Me.ButtonDay)
        Me.Controls.Add(Me.ButtonCal)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxMsg)
        Me.Controls.Add(Me.TextBoxL1)
        Me.Controls.Add(Me.TextBoxL2)
        Me.Controls.Add(Me.TextBoxL3)
        Me.Controls.Add(Me.TextBoxL4)
        Me.Controls.Add(Me.TextBoxU1)
        Me.Controls.Add(Me.PictureBoxM1)
        Me.Controls.Add(Me.TextBoxU2)
        Me.Controls.Add(Me.PictureBoxM2)
        Me.Controls.Add(Me.TextBoxU3)
        Me.Controls.Add(Me.PictureBoxM3)
        Me.Controls.Add(Me.TextBoxU4)
        Me.Controls.Add(Me.PictureBoxM4)
        Me.Controls.Add(Me.TextBoxU5)
        Me.Controls.Add(Me.PictureBoxM5)
        Me.Controls.Add(Me.TextBoxU6)
        Me.Controls.Add(Me.PictureBoxM6)
        Me.Controls.Add(Me.PictureBoxM7)
        Me.Controls.Add(Me.TextBoxU8)
        Me.Controls.Add(Me.PictureBoxM8)
        Me.Controls.Add(Me.PictureBoxYearLo)
        Me.Controls.Add(Me.PictureBoxYearUp)
        Me.Controls.Add(Me.PictureBoxMonthLo)
        Me.Controls.Add(Me.PictureBoxMonthUp)
        Me.Controls.Add(Me.PictureBoxDayLo)
        Me.Controls.Add(Me.PictureBoxDayUp)
        Me.Controls.Add(Me.PictureBoxTimeLo)
        Me.Controls.Add(Me.PictureBoxTimeUp)
        Me.Controls.Add(Me.PictureBoxY2Lo)
        Me.Controls.Add(Me.PictureBoxY2Up)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Menu = Me.mainMenu1
        Me.Name = "Form2"
        Me.Text = "Fengshui"
        Me.PanelSelectTime.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelSelectDate.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBoxY2Up As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxY2Lo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxYearLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxYearUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMonthLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMonthUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDayLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDayUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTimeLo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTimeUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM8 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM7 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM6 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU5 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM5 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxU1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxM1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxL4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMsg As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents ButtonCal As System.Windows.Forms.Button
    Friend WithEvents ButtonTime As System.Windows.Forms.Button
    Friend WithEvents ButtonDay As System.Windows.Forms.Button
    Friend WithEvents TextBoxBirthYear As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDoing As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFront As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_4 As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxL5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHour As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMinute As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDay As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMonth As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents PanelSelectTime As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonTimeCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonTimeSelect As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelSelectDate As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonDateCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonDateSelect As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents TextBoxDate As System.Windows.Forms.TextBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.MenuItem2_5 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_6 = New System.Windows.Forms.MenuItem
        Me.MenuItem2_7 = New System.Windows.Forms.MenuItem
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.ButtonFind = New System.Windows.Forms.Button
        Me.ListBoxDay = New System.Windows.Forms.ListBox
        Me.ListBoxTime = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxDay = New System.Windows.Forms.TextBox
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
        Me.MenuItem1.Text = "วันเท่านั้น"
        '
        'MenuItem1_1
        '
        Me.MenuItem1_1.Text = "ชี่ธาตุสัมพันธ์"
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
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_5)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_6)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem2_7)
        Me.MenuItem2.Text = "วันกับทิศ"
        '
        'MenuItem2_1
        '
        Me.MenuItem2_1.Text = "ชี่ธาตุสัมพันธ์"
        '
        'MenuItem2_2
        '
        Me.MenuItem2_2.Text = "ชี่สัมพันธ์ 5,10,15"
        '
        'MenuItem2_3
        '
        Me.MenuItem2_3.Text = "ชี่เดียวกัน"
        '
        'MenuItem2_4
        '
        Me.MenuItem2_4.Text = "ชี่รวม"
        '
        'MenuItem2_5
        '
        Me.MenuItem2_5.Text = "ยุคสัมพันธ์ 10"
        '
        'MenuItem2_6
        '
        Me.MenuItem2_6.Text = "ยุคเดียวกัน"
        '
        'MenuItem2_7
        '
        Me.MenuItem2_7.Text = "ยุคคู่ภาคี 1-3,2-4,6-8,7-9"
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(94, 2)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(45, 20)
        Me.ButtonBack.TabIndex = 100
        Me.ButtonBack.Text = "กลับ"
        '
        'ButtonFind
        '
        Me.ButtonFind.Location = New System.Drawing.Point(174, 3)
        Me.ButtonFind.Name = "ButtonFind"
        Me.ButtonFind.Size = New System.Drawing.Size(60, 20)
        Me.ButtonFind.TabIndex = 110
        Me.ButtonFind.Text = "หายาม"
        '
        'ListBoxDay
        '
        Me.ListBoxDay.Location = New System.Drawing.Point(3, 48)
        Me.ListBoxDay.Name = "ListBoxDay"
        Me.ListBoxDay.Size = New System.Drawing.Size(145, 212)
        Me.ListBoxDay.TabIndex = 111
        '
        'ListBoxTime
        '
        Me.ListBoxTime.Location = New System.Drawing.Point(154, 48)
        Me.ListBoxTime.Name = "ListBoxTime"
        Me.ListBoxTime.Size = New System.Drawing.Size(83, 212)
        Me.ListBoxTime.TabIndex = 112
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 20)
        Me.Label1.Text = "วท   ว    ด   ป   -   ทิศ ปีเกิด"
        '
        'TextBoxDay
        '
        Me.TextBoxDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDay.Enabled = False
        Me.TextBoxDay.Location = New System.Drawing.Point(143, 3)
        Me.TextBoxDay.Name = "TextBoxDay"
        Me.TextBoxDay.Size = New System.Drawing.Size(24, 21)
        Me.TextBoxDay.TabIndex = 200
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxDay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBoxTime)
        Me.Controls.Add(Me.ListBoxDay)
        Me.Controls.Add(Me.ButtonFind)
        Me.Controls.Add(Me.ButtonBack)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form3"
        Me.Text = "Feng Shui"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents ButtonFind As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1_7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2_7 As System.Windows.Forms.MenuItem
    Friend WithEvents ListBoxDay As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxTime As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDay As System.Windows.Forms.TextBox

End Class

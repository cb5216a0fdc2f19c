Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Environment
Imports System.Security.Permissions
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(112, 18)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(511, 303)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.CheckBox30)
        Me.TabPage3.Controls.Add(Me.CheckBox31)
        Me.TabPage3.Controls.Add(Me.CheckBox32)
        Me.TabPage3.Controls.Add(Me.CheckBox24)
        Me.TabPage3.Controls.Add(Me.CheckBox13)
        Me.TabPage3.Controls.Add(Me.CheckBox14)
        Me.TabPage3.Controls.Add(Me.CheckBox15)
        Me.TabPage3.Controls.Add(Me.CheckBox16)
        Me.TabPage3.Controls.Add(Me.CheckBox17)
        Me.TabPage3.Controls.Add(Me.CheckBox19)
        Me.TabPage3.Controls.Add(Me.CheckBox20)
        Me.TabPage3.Controls.Add(Me.CheckBox25)
        Me.TabPage3.Controls.Add(Me.CheckBox26)
        Me.TabPage3.Controls.Add(Me.CheckBox27)
        Me.TabPage3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(503, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Tag = "ZFDNAL.CSV"
        Me.TabPage3.Text = "Application Launcher"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(36, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 18)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Message Levels:"
        '
        'CheckBox30
        '
        Me.CheckBox30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox30.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox30.Location = New System.Drawing.Point(173, 282)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox30.Size = New System.Drawing.Size(79, 19)
        Me.CheckBox30.TabIndex = 35
        Me.CheckBox30.Text = "Critical"
        '
        'CheckBox31
        '
        Me.CheckBox31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox31.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox31.Location = New System.Drawing.Point(274, 282)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox31.Size = New System.Drawing.Size(79, 19)
        Me.CheckBox31.TabIndex = 36
        Me.CheckBox31.Text = "Warning"
        '
        'CheckBox32
        '
        Me.CheckBox32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox32.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox32.Location = New System.Drawing.Point(374, 282)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox32.Size = New System.Drawing.Size(108, 19)
        Me.CheckBox32.TabIndex = 37
        Me.CheckBox32.Text = "Informational"
        '
        'CheckBox24
        '
        Me.CheckBox24.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox24.Location = New System.Drawing.Point(14, 14)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox24.Size = New System.Drawing.Size(72, 19)
        Me.CheckBox24.TabIndex = 24
        Me.CheckBox24.Text = "Enable"
        '
        'CheckBox13
        '
        Me.CheckBox13.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox13.ContextMenu = Me.ContextMenu1
        Me.CheckBox13.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox13.Location = New System.Drawing.Point(274, 125)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox13.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox13.TabIndex = 34
        Me.CheckBox13.Tag = "ZFDNAL"
        Me.CheckBox13.Text = "Workstation (Helper)"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9})
        Me.ContextMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Text = "Open Log File..."
        '
        'CheckBox14
        '
        Me.CheckBox14.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox14.ContextMenu = Me.ContextMenu1
        Me.CheckBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox14.Location = New System.Drawing.Point(274, 62)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox14.Size = New System.Drawing.Size(216, 20)
        Me.CheckBox14.TabIndex = 31
        Me.CheckBox14.Tag = "ZFDNAL"
        Me.CheckBox14.Text = "Reporting"
        '
        'CheckBox15
        '
        Me.CheckBox15.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox15.ContextMenu = Me.ContextMenu1
        Me.CheckBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox15.Location = New System.Drawing.Point(36, 125)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox15.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox15.TabIndex = 29
        Me.CheckBox15.Tag = "ZFDNAL"
        Me.CheckBox15.Text = "MUP (ZENmup)"
        '
        'CheckBox16
        '
        Me.CheckBox16.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox16.ContextMenu = Me.ContextMenu1
        Me.CheckBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox16.Location = New System.Drawing.Point(274, 104)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox16.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox16.TabIndex = 33
        Me.CheckBox16.Tag = "ZFDNAL"
        Me.CheckBox16.Text = "Start (NALSTART)"
        '
        'CheckBox17
        '
        Me.CheckBox17.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox17.ContextMenu = Me.ContextMenu1
        Me.CheckBox17.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox17.Location = New System.Drawing.Point(274, 83)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox17.Size = New System.Drawing.Size(216, 20)
        Me.CheckBox17.TabIndex = 32
        Me.CheckBox17.Tag = "ZFDNAL"
        Me.CheckBox17.Text = "Service (NALNTSRV)"
        '
        'CheckBox19
        '
        Me.CheckBox19.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox19.ContextMenu = Me.ContextMenu1
        Me.CheckBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox19.Location = New System.Drawing.Point(36, 62)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox19.Size = New System.Drawing.Size(216, 20)
        Me.CheckBox19.TabIndex = 26
        Me.CheckBox19.Tag = "ZFDNAL"
        Me.CheckBox19.Text = "Explorer (NALview)"
        '
        'CheckBox20
        '
        Me.CheckBox20.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox20.ContextMenu = Me.ContextMenu1
        Me.CheckBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox20.Location = New System.Drawing.Point(36, 42)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox20.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox20.TabIndex = 25
        Me.CheckBox20.Tag = "ZFDNAL"
        Me.CheckBox20.Text = "Web (MyApps)"
        '
        'CheckBox25
        '
        Me.CheckBox25.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox25.ContextMenu = Me.ContextMenu1
        Me.CheckBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox25.Location = New System.Drawing.Point(36, 104)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox25.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox25.TabIndex = 28
        Me.CheckBox25.Tag = "ZFDNAL"
        Me.CheckBox25.Text = "Library (ZENlite)"
        '
        'CheckBox26
        '
        Me.CheckBox26.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox26.ContextMenu = Me.ContextMenu1
        Me.CheckBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox26.Location = New System.Drawing.Point(36, 83)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox26.Size = New System.Drawing.Size(216, 20)
        Me.CheckBox26.TabIndex = 27
        Me.CheckBox26.Tag = "ZFDNAL"
        Me.CheckBox26.Text = "IPC (Workstation Common)"
        '
        'CheckBox27
        '
        Me.CheckBox27.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox27.ContextMenu = Me.ContextMenu1
        Me.CheckBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox27.Location = New System.Drawing.Point(274, 42)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox27.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox27.TabIndex = 30
        Me.CheckBox27.Tag = "ZAPPMSI"
        Me.CheckBox27.Text = "MSI"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.CheckBox22)
        Me.TabPage2.Controls.Add(Me.CheckBox3)
        Me.TabPage2.Controls.Add(Me.CheckBox39)
        Me.TabPage2.Controls.Add(Me.RadioButton4)
        Me.TabPage2.Controls.Add(Me.RadioButton5)
        Me.TabPage2.Controls.Add(Me.RadioButton6)
        Me.TabPage2.Controls.Add(Me.CheckBox11)
        Me.TabPage2.Controls.Add(Me.CheckBox18)
        Me.TabPage2.Controls.Add(Me.CheckBox10)
        Me.TabPage2.Controls.Add(Me.CheckBox5)
        Me.TabPage2.Controls.Add(Me.CheckBox21)
        Me.TabPage2.Controls.Add(Me.CheckBox9)
        Me.TabPage2.Controls.Add(Me.CheckBox23)
        Me.TabPage2.Controls.Add(Me.CheckBox6)
        Me.TabPage2.Controls.Add(Me.CheckBox2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.CheckBox8)
        Me.TabPage2.Controls.Add(Me.CheckBox7)
        Me.TabPage2.Controls.Add(Me.CheckBox12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(503, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Workstation Manager"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(36, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 18)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Log File Handling:"
        '
        'CheckBox22
        '
        Me.CheckBox22.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox22.ContextMenu = Me.ContextMenu1
        Me.CheckBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox22.Location = New System.Drawing.Point(36, 201)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox22.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox22.TabIndex = 16
        Me.CheckBox22.Tag = "WMRUNDLL"
        Me.CheckBox22.Text = "Workstation Helper"
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox3.ContextMenu = Me.ContextMenu1
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(36, 180)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox3.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox3.TabIndex = 15
        Me.CheckBox3.Tag = "WM"
        Me.CheckBox3.Text = "Workstation Manager"
        '
        'CheckBox39
        '
        Me.CheckBox39.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox39.ContextMenu = Me.ContextMenu1
        Me.CheckBox39.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox39.Location = New System.Drawing.Point(274, 180)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox39.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox39.TabIndex = 14
        Me.CheckBox39.Tag = "zenwsreg"
        Me.CheckBox39.Text = "Automatic Workstation Import "
        '
        'RadioButton4
        '
        Me.RadioButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton4.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton4.Location = New System.Drawing.Point(374, 235)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton4.Size = New System.Drawing.Size(101, 20)
        Me.RadioButton4.TabIndex = 23
        Me.RadioButton4.Text = "Create New"
        '
        'RadioButton5
        '
        Me.RadioButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton5.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton5.Location = New System.Drawing.Point(274, 235)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton5.Size = New System.Drawing.Size(86, 20)
        Me.RadioButton5.TabIndex = 22
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Append"
        '
        'RadioButton6
        '
        Me.RadioButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton6.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton6.Location = New System.Drawing.Point(173, 235)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton6.Size = New System.Drawing.Size(86, 20)
        Me.RadioButton6.TabIndex = 21
        Me.RadioButton6.Text = "Overwrite"
        '
        'CheckBox11
        '
        Me.CheckBox11.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox11.ContextMenu = Me.ContextMenu1
        Me.CheckBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox11.Location = New System.Drawing.Point(274, 83)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox11.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox11.TabIndex = 10
        Me.CheckBox11.Tag = "WMPrtNT"
        Me.CheckBox11.Text = "Queue-based Printer Policy "
        '
        'CheckBox18
        '
        Me.CheckBox18.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox18.ContextMenu = Me.ContextMenu1
        Me.CheckBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox18.Location = New System.Drawing.Point(274, 145)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox18.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox18.TabIndex = 13
        Me.CheckBox18.Tag = "ZenPolStatus"
        Me.CheckBox18.Text = "Policy retrieval results "
        '
        'CheckBox10
        '
        Me.CheckBox10.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox10.ContextMenu = Me.ContextMenu1
        Me.CheckBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox10.Location = New System.Drawing.Point(274, 104)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox10.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox10.TabIndex = 11
        Me.CheckBox10.Tag = "WMiPrint"
        Me.CheckBox10.Text = "iPrint Policy"
        '
        'CheckBox5
        '
        Me.CheckBox5.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox5.ContextMenu = Me.ContextMenu1
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(36, 104)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox5.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox5.TabIndex = 5
        Me.CheckBox5.Tag = "WMGrpPol"
        Me.CheckBox5.Text = "Group Policies "
        '
        'CheckBox21
        '
        Me.CheckBox21.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox21.ContextMenu = Me.ContextMenu1
        Me.CheckBox21.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox21.Location = New System.Drawing.Point(36, 42)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox21.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Tag = "WmZenCfg"
        Me.CheckBox21.Text = "Management Agent Policy "
        '
        'CheckBox9
        '
        Me.CheckBox9.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox9.ContextMenu = Me.ContextMenu1
        Me.CheckBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox9.Location = New System.Drawing.Point(274, 42)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox9.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Tag = "WMPM"
        Me.CheckBox9.Text = "Desktop Preferences "
        '
        'CheckBox23
        '
        Me.CheckBox23.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox23.ContextMenu = Me.ContextMenu1
        Me.CheckBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox23.Location = New System.Drawing.Point(274, 125)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox23.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox23.TabIndex = 12
        Me.CheckBox23.Tag = "ZenPol"
        Me.CheckBox23.Text = "Policy retrieval "
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(14, 14)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox6.Size = New System.Drawing.Size(72, 19)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "Enable"
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox2.ContextMenu = Me.ContextMenu1
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(36, 62)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Tag = "RMPol"
        Me.CheckBox2.Text = "Remote Management Policy"
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox1.ContextMenu = Me.ContextMenu1
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(36, 83)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Tag = "InvPol"
        Me.CheckBox1.Text = "Inventory Policy"
        '
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox8.ContextMenu = Me.ContextMenu1
        Me.CheckBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox8.Location = New System.Drawing.Point(36, 125)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox8.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox8.TabIndex = 6
        Me.CheckBox8.Tag = "WMGrpPolUser"
        Me.CheckBox8.Text = "User Group Policies "
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox7.ContextMenu = Me.ContextMenu1
        Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(36, 145)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox7.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox7.TabIndex = 7
        Me.CheckBox7.Tag = "WMGrpPolWks"
        Me.CheckBox7.Text = "Workstation Group Policies "
        '
        'CheckBox12
        '
        Me.CheckBox12.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox12.ContextMenu = Me.ContextMenu1
        Me.CheckBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox12.Location = New System.Drawing.Point(274, 62)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox12.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox12.TabIndex = 9
        Me.CheckBox12.Tag = "WMPolHlp"
        Me.CheckBox12.Text = "Extensible Policies "
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox4)
        Me.TabPage4.Controls.Add(Me.CheckBox36)
        Me.TabPage4.Controls.Add(Me.CheckBox28)
        Me.TabPage4.Controls.Add(Me.CheckBox29)
        Me.TabPage4.Controls.Add(Me.CheckBox40)
        Me.TabPage4.Controls.Add(Me.CheckBox38)
        Me.TabPage4.Controls.Add(Me.CheckBox37)
        Me.TabPage4.Controls.Add(Me.CheckBox35)
        Me.TabPage4.Controls.Add(Me.CheckBox34)
        Me.TabPage4.Controls.Add(Me.CheckBox33)
        Me.TabPage4.Controls.Add(Me.Check1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(503, 277)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Miscellaneous"
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox4.ContextMenu = Me.ContextMenu1
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(36, 42)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox4.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox4.TabIndex = 46
        Me.CheckBox4.Tag = "NWGINA"
        Me.CheckBox4.Text = "NWGINA"
        '
        'CheckBox36
        '
        Me.CheckBox36.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox36.Checked = True
        Me.CheckBox36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox36.ContextMenu = Me.ContextMenu1
        Me.CheckBox36.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CheckBox36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox36.Location = New System.Drawing.Point(274, 62)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox36.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox36.TabIndex = 48
        Me.CheckBox36.Tag = "RMErrorLog*.txt"
        Me.CheckBox36.Text = "Remote Management"
        Me.ToolTip1.SetToolTip(Me.CheckBox36, "RemoteManagement\RMAgent\RMErrorLog*.txt")
        '
        'CheckBox28
        '
        Me.CheckBox28.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox28.Checked = True
        Me.CheckBox28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox28.ContextMenu = Me.ContextMenu1
        Me.CheckBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CheckBox28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox28.Location = New System.Drawing.Point(274, 42)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox28.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox28.TabIndex = 45
        Me.CheckBox28.Tag = "ZENERRORS"
        Me.CheckBox28.Text = "Inventory Scanner "
        Me.ToolTip1.SetToolTip(Me.CheckBox28, "%SYSTEMDRIVE%\ZENworks\ZENERRORS.log")
        '
        'CheckBox29
        '
        Me.CheckBox29.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox29.ContextMenu = Me.ContextMenu2
        Me.CheckBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox29.Location = New System.Drawing.Point(36, 62)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox29.Size = New System.Drawing.Size(211, 20)
        Me.CheckBox29.TabIndex = 47
        Me.CheckBox29.Tag = "ZISWIN"
        Me.CheckBox29.Text = "Ziswin"
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem14})
        Me.ContextMenu2.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 0
        Me.MenuItem13.Text = "Open Log File..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "Run Ziswin to View History File"
        '
        'CheckBox40
        '
        Me.CheckBox40.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox40.Location = New System.Drawing.Point(14, 97)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox40.Size = New System.Drawing.Size(108, 20)
        Me.CheckBox40.TabIndex = 38
        Me.CheckBox40.Text = "ConsoleOne"
        '
        'CheckBox38
        '
        Me.CheckBox38.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox38.Checked = True
        Me.CheckBox38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox38.ContextMenu = Me.ContextMenu1
        Me.CheckBox38.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CheckBox38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox38.Location = New System.Drawing.Point(274, 125)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox38.Size = New System.Drawing.Size(216, 19)
        Me.CheckBox38.TabIndex = 42
        Me.CheckBox38.Text = "Inventory Reporting"
        Me.ToolTip1.SetToolTip(Me.CheckBox38, "<ConsoleOne install dir>\1.2\bin\DBExportTracer.TXT, INVApiTrace.log, QryUITrace.l" & _
                "og ")
        '
        'CheckBox37
        '
        Me.CheckBox37.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox37.Checked = True
        Me.CheckBox37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox37.ContextMenu = Me.ContextMenu1
        Me.CheckBox37.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CheckBox37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox37.Location = New System.Drawing.Point(274, 145)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox37.Size = New System.Drawing.Size(216, 20)
        Me.CheckBox37.TabIndex = 43
        Me.CheckBox37.Tag = "RMError*.txt"
        Me.CheckBox37.Text = "Remote Management Console"
        Me.ToolTip1.SetToolTip(Me.CheckBox37, "<ConsoleOne directory)\1.2\bin\zen\RcLaunch\RMError*.txt")
        '
        'CheckBox35
        '
        Me.CheckBox35.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox35.ContextMenu = Me.ContextMenu1
        Me.CheckBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox35.Location = New System.Drawing.Point(36, 166)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox35.Size = New System.Drawing.Size(221, 20)
        Me.CheckBox35.TabIndex = 41
        Me.CheckBox35.Tag = "CopyPol"
        Me.CheckBox35.Text = "Copy Policy"
        '
        'CheckBox34
        '
        Me.CheckBox34.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox34.ContextMenu = Me.ContextMenu1
        Me.CheckBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox34.Location = New System.Drawing.Point(36, 145)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox34.Size = New System.Drawing.Size(221, 20)
        Me.CheckBox34.TabIndex = 40
        Me.CheckBox34.Tag = "MigrtPol"
        Me.CheckBox34.Text = "Policy Migration "
        '
        'CheckBox33
        '
        Me.CheckBox33.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox33.ContextMenu = Me.ContextMenu1
        Me.CheckBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox33.Location = New System.Drawing.Point(36, 125)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox33.Size = New System.Drawing.Size(221, 19)
        Me.CheckBox33.TabIndex = 39
        Me.CheckBox33.Tag = "ReprtPol"
        Me.CheckBox33.Text = "Policy Reporting "
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.ContextMenu = Me.ContextMenu1
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check1.Location = New System.Drawing.Point(14, 201)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(245, 19)
        Me.Check1.TabIndex = 44
        Me.Check1.Tag = "ZENWORKS_DESKTOP_MANAGEMENT_INSTALLLOG"
        Me.Check1.Text = "Desktop Management Server Install"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem2})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.MenuItem3.Text = "&Import Settings..."
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuItem4.Text = "&Export Settings..."
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.MenuItem2.Text = "E&xit"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem11, Me.MenuItem27, Me.MenuItem26})
        Me.MenuItem6.Text = "&Edit"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MenuItem20.Text = "Enable all"
        Me.MenuItem20.Visible = False
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 1
        Me.MenuItem21.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItem21.Text = "Enable none"
        Me.MenuItem21.Visible = False
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.Text = "-"
        Me.MenuItem22.Visible = False
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem11.Text = "&Options"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 4
        Me.MenuItem27.Text = "-"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 5
        Me.MenuItem26.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.MenuItem26.Text = "Always On Top"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem16, Me.MenuItem19, Me.MenuItem24, Me.MenuItem17, Me.MenuItem18, Me.MenuItem25, Me.MenuItem12, Me.MenuItem23, Me.MenuItem28, Me.MenuItem29, Me.MenuItem30, Me.MenuItem31, Me.MenuItem32})
        Me.MenuItem7.Text = "&Tools"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 0
        Me.MenuItem15.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MenuItem15.Text = "&NalDiag"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MenuItem16.Text = "&ZenCleanup"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 2
        Me.MenuItem19.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MenuItem19.Text = "Nal&Cache"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 3
        Me.MenuItem24.Text = "-"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MenuItem17.Text = "Z&isWin"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 5
        Me.MenuItem18.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.MenuItem18.Text = "Z&wsReg"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 6
        Me.MenuItem25.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 7
        Me.MenuItem12.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.MenuItem12.Text = "&RegEdit"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 8
        Me.MenuItem23.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.MenuItem23.Text = "IP Config"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 9
        Me.MenuItem28.Text = "-"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 10
        Me.MenuItem29.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.MenuItem29.Text = "Custom Tool 1"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 11
        Me.MenuItem30.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.MenuItem30.Text = "Custom Tool 2"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 12
        Me.MenuItem31.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.MenuItem31.Text = "Custom Tool 3"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 13
        Me.MenuItem32.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.MenuItem32.Text = "Custom Tool 4"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10})
        Me.MenuItem8.Text = "&?"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "&About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.AddExtension = False
        Me.OpenFileDialog1.Filter = "Log Files (*.log;*.txt)|*.log;*.txt|All Files (*.*)| *.*"
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.ReadOnlyChecked = True
        Me.OpenFileDialog1.ShowReadOnly = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.SelectedPath = "C:\"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(511, 303)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ZFD Debug Helper"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Threading
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports DBComm



Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Component Designer generated code "
    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.imlTB = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.textbox3 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox30 = New System.Windows.Forms.ComboBox
        Me.ComboBox31 = New System.Windows.Forms.ComboBox
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.ComboBox33 = New System.Windows.Forms.ComboBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ComboBox25 = New System.Windows.Forms.ComboBox
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.ComboBox27 = New System.Windows.Forms.ComboBox
        Me.ComboBox28 = New System.Windows.Forms.ComboBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.ComboBox29 = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.Separator1 = New System.Windows.Forms.ToolBarButton
        Me.Separator2 = New System.Windows.Forms.ToolBarButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem12})
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem9.Text = "&File"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "&Save"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "&Load"
        '
        'MenuItem12
        '
        Me.MenuItem12.Enabled = False
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "Auto &Learn"
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton9, Me.ToolBarButton4, Me.Separator1, Me.ToolBarButton10, Me.ToolBarButton5, Me.ToolBarButton11, Me.Separator2, Me.ToolBarButton2, Me.ToolBarButton6})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.imlTB
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(904, 58)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.Text = "&Connect"
        Me.ToolBarButton1.ToolTipText = "Connect to Com Port"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Enabled = False
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Text = "&Disconnect"
        Me.ToolBarButton2.ToolTipText = "Disconnect"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Enabled = False
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Text = "&TX"
        Me.ToolBarButton4.ToolTipText = "Transmit Data"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Text = "Clear"
        Me.ToolBarButton5.ToolTipText = "Clear all boxes"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Enabled = False
        Me.ToolBarButton9.ImageIndex = 0
        Me.ToolBarButton9.Text = "TX &Once"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 2
        Me.ToolBarButton6.Text = "E&xit"
        Me.ToolBarButton6.ToolTipText = "Exit the application"
        '
        'imlTB
        '
        Me.imlTB.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlTB.ImageSize = New System.Drawing.Size(32, 32)
        Me.imlTB.ImageStream = CType(resources.GetObject("imlTB.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTB.TransparentColor = System.Drawing.Color.Transparent
        '
        'TextBox1
        '
        Me.TextBox1.AutoSize = False
        Me.TextBox1.Location = New System.Drawing.Point(8, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(264, 96)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "123456<CR>"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(8, 208)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox2.Size = New System.Drawing.Size(264, 48)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = ""
        '
        'textbox3
        '
        Me.textbox3.Location = New System.Drawing.Point(8, 280)
        Me.textbox3.Multiline = True
        Me.textbox3.Name = "textbox3"
        Me.textbox3.ReadOnly = True
        Me.textbox3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.textbox3.Size = New System.Drawing.Size(264, 48)
        Me.textbox3.TabIndex = 9
        Me.textbox3.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Output Stream"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Output ASCII Stream"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Output Decimal Stream"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(280, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Input Decimal Stream"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(568, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Input ASCII Stream"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(280, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Input Stream"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(280, 280)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox4.Size = New System.Drawing.Size(592, 48)
        Me.TextBox4.TabIndex = 99
        Me.TextBox4.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(560, 24)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox5.Size = New System.Drawing.Size(312, 232)
        Me.TextBox5.TabIndex = 99
        Me.TextBox5.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.AcceptsReturn = True
        Me.TextBox6.AcceptsTab = True
        Me.TextBox6.AutoSize = False
        Me.TextBox6.Location = New System.Drawing.Point(280, 24)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox6.Size = New System.Drawing.Size(272, 232)
        Me.TextBox6.TabIndex = 99
        Me.TextBox6.Text = ""
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"Even", "Odd", "None", "Mark"})
        Me.ComboBox4.Location = New System.Drawing.Point(336, 64)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox4.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(192, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Data Bits"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"7", "8"})
        Me.ComboBox3.Location = New System.Drawing.Point(248, 64)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox3.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(296, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Parity"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600"})
        Me.ComboBox2.Location = New System.Drawing.Point(128, 64)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox2.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(96, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Baud"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4"})
        Me.ComboBox1.Location = New System.Drawing.Point(32, 64)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox1.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Port"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Items.AddRange(New Object() {"0.25", "0.5", "1", "1.5", "2", "3", "5", "10", "15", "20", "30"})
        Me.ComboBox7.Location = New System.Drawing.Point(488, 64)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox7.TabIndex = 31
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(400, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 40)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Delay between Streams"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(128, 152)
        Me.TextBox7.MaxLength = 6
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(40, 20)
        Me.TextBox7.TabIndex = 100
        Me.TextBox7.Text = "1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(104, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "Increment Amount"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(888, 360)
        Me.TabControl1.TabIndex = 102
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.textbox3)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(880, 334)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 160)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(64, 16)
        Me.Label59.TabIndex = 103
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(8, 128)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 23)
        Me.Label58.TabIndex = 102
        Me.Label58.Text = "<COUNTER>"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(880, 334)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Toledo"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox30)
        Me.GroupBox8.Controls.Add(Me.ComboBox31)
        Me.GroupBox8.Controls.Add(Me.ComboBox32)
        Me.GroupBox8.Controls.Add(Me.ComboBox33)
        Me.GroupBox8.Controls.Add(Me.TextBox22)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.Label53)
        Me.GroupBox8.Controls.Add(Me.ComboBox34)
        Me.GroupBox8.Controls.Add(Me.Label54)
        Me.GroupBox8.Controls.Add(Me.Label55)
        Me.GroupBox8.Controls.Add(Me.Label56)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.TextBox23)
        Me.GroupBox8.Location = New System.Drawing.Point(360, 256)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(512, 72)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Extended Toledo 4 <XTOL4>"
        '
        'ComboBox30
        '
        Me.ComboBox30.Items.AddRange(New Object() {"  None", "! Green", """ Red"})
        Me.ComboBox30.Location = New System.Drawing.Point(312, 40)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox30.TabIndex = 13
        '
        'ComboBox31
        '
        Me.ComboBox31.Items.AddRange(New Object() {" Normal", """ Under Zero", "$ Over Cap"})
        Me.ComboBox31.Location = New System.Drawing.Point(216, 40)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox31.TabIndex = 12
        '
        'ComboBox32
        '
        Me.ComboBox32.Items.AddRange(New Object() {" Gross", "! Net"})
        Me.ComboBox32.Location = New System.Drawing.Point(152, 40)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox32.TabIndex = 11
        '
        'ComboBox33
        '
        Me.ComboBox33.Items.AddRange(New Object() {" NONE", "! Pounds", """ Kilograms", "# grams", "$ metric tons", "% tons", "& troy ounces", "' pennyweight", "( ounces"})
        Me.ComboBox33.Location = New System.Drawing.Point(48, 40)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox33.TabIndex = 10
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(368, 40)
        Me.TextBox22.MaxLength = 9
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(64, 20)
        Me.TextBox22.TabIndex = 9
        Me.TextBox22.Text = "  -120.00"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(440, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(56, 16)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "Tare"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(368, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 16)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "Gross"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(56, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 16)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "SB-1"
        '
        'ComboBox34
        '
        Me.ComboBox34.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox34.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(32, 21)
        Me.ComboBox34.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 16)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "ADDR"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(152, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 16)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "SB-2"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(216, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 16)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "SB-3"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(312, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 16)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "SB-4"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(440, 40)
        Me.TextBox23.MaxLength = 8
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(64, 20)
        Me.TextBox23.TabIndex = 8
        Me.TextBox23.Text = "0.00"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBox25)
        Me.GroupBox7.Controls.Add(Me.ComboBox26)
        Me.GroupBox7.Controls.Add(Me.ComboBox27)
        Me.GroupBox7.Controls.Add(Me.ComboBox28)
        Me.GroupBox7.Controls.Add(Me.TextBox20)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.ComboBox29)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.TextBox21)
        Me.GroupBox7.Location = New System.Drawing.Point(360, 176)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(512, 72)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Extended Toledo 3 <XTOL3>"
        '
        'ComboBox25
        '
        Me.ComboBox25.Items.AddRange(New Object() {"  None", "! Green", """ Red"})
        Me.ComboBox25.Location = New System.Drawing.Point(312, 40)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox25.TabIndex = 13
        '
        'ComboBox26
        '
        Me.ComboBox26.Items.AddRange(New Object() {" Normal", """ Under Zero", "$ Over Cap"})
        Me.ComboBox26.Location = New System.Drawing.Point(216, 40)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox26.TabIndex = 12
        '
        'ComboBox27
        '
        Me.ComboBox27.Items.AddRange(New Object() {" Gross", "! Net"})
        Me.ComboBox27.Location = New System.Drawing.Point(152, 40)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox27.TabIndex = 11
        '
        'ComboBox28
        '
        Me.ComboBox28.Items.AddRange(New Object() {" NONE", "! Pounds", """ Kilograms", "# grams", "$ metric tons", "% tons", "& troy ounces", "' pennyweight", "( ounces"})
        Me.ComboBox28.Location = New System.Drawing.Point(48, 40)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox28.TabIndex = 10
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(368, 40)
        Me.TextBox20.MaxLength = 9
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(64, 20)
        Me.TextBox20.TabIndex = 9
        Me.TextBox20.Text = "120000"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(440, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 16)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "Tare"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(368, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(48, 16)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "Gross"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(56, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 16)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "SB-1"
        '
        'ComboBox29
        '
        Me.ComboBox29.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox29.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(32, 21)
        Me.ComboBox29.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(56, 16)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "ADDR"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(152, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 16)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "SB-2"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(216, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 16)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "SB-3"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(312, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 16)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "SB-4"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(440, 40)
        Me.TextBox21.MaxLength = 8
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(64, 20)
        Me.TextBox21.TabIndex = 8
        Me.TextBox21.Text = "00"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBox20)
        Me.GroupBox6.Controls.Add(Me.ComboBox21)
        Me.GroupBox6.Controls.Add(Me.ComboBox22)
        Me.GroupBox6.Controls.Add(Me.ComboBox23)
        Me.GroupBox6.Controls.Add(Me.TextBox18)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.ComboBox24)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.TextBox19)
        Me.GroupBox6.Location = New System.Drawing.Point(360, 96)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(512, 72)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Extended Toledo 2 <XTOL2>"
        '
        'ComboBox20
        '
        Me.ComboBox20.Items.AddRange(New Object() {"  None", "! Green", """ Red"})
        Me.ComboBox20.Location = New System.Drawing.Point(312, 40)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox20.TabIndex = 13
        '
        'ComboBox21
        '
        Me.ComboBox21.Items.AddRange(New Object() {" Normal", """ Under Zero", "$ Over Cap"})
        Me.ComboBox21.Location = New System.Drawing.Point(216, 40)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox21.TabIndex = 12
        '
        'ComboBox22
        '
        Me.ComboBox22.Items.AddRange(New Object() {" Gross", "! Net"})
        Me.ComboBox22.Location = New System.Drawing.Point(152, 40)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox22.TabIndex = 11
        '
        'ComboBox23
        '
        Me.ComboBox23.Items.AddRange(New Object() {" NONE", "! Pounds", """ Kilograms", "# grams", "$ metric tons", "% tons", "& troy ounces", "' pennyweight", "( ounces"})
        Me.ComboBox23.Location = New System.Drawing.Point(48, 40)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox23.TabIndex = 10
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(368, 40)
        Me.TextBox18.MaxLength = 9
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(64, 20)
        Me.TextBox18.TabIndex = 9
        Me.TextBox18.Text = "220.00"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(440, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 16)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Tare"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(368, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 16)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Gross"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(56, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 16)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "SB-1"
        '
        'ComboBox24
        '
        Me.ComboBox24.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox24.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(32, 21)
        Me.ComboBox24.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 16)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "ADDR"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(152, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 16)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "SB-2"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(216, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 16)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "SB-3"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(312, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 16)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "SB-4"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(440, 40)
        Me.TextBox19.MaxLength = 8
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(64, 20)
        Me.TextBox19.TabIndex = 8
        Me.TextBox19.Text = "0.00"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox19)
        Me.GroupBox5.Controls.Add(Me.ComboBox18)
        Me.GroupBox5.Controls.Add(Me.ComboBox17)
        Me.GroupBox5.Controls.Add(Me.ComboBox16)
        Me.GroupBox5.Controls.Add(Me.TextBox17)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.ComboBox15)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.TextBox16)
        Me.GroupBox5.Location = New System.Drawing.Point(360, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(512, 72)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Extended Toledo 1 <XTOL1>"
        '
        'ComboBox19
        '
        Me.ComboBox19.Items.AddRange(New Object() {"  None", "! Green", """ Red"})
        Me.ComboBox19.Location = New System.Drawing.Point(312, 40)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox19.TabIndex = 13
        '
        'ComboBox18
        '
        Me.ComboBox18.Items.AddRange(New Object() {" Normal", """ Under Zero", "$ Over Cap"})
        Me.ComboBox18.Location = New System.Drawing.Point(216, 40)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox18.TabIndex = 12
        '
        'ComboBox17
        '
        Me.ComboBox17.Items.AddRange(New Object() {" Gross", "! Net"})
        Me.ComboBox17.Location = New System.Drawing.Point(152, 40)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox17.TabIndex = 11
        '
        'ComboBox16
        '
        Me.ComboBox16.Items.AddRange(New Object() {" NONE", "! Pounds", """ Kilograms", "# grams", "$ metric tons", "% tons", "& troy ounces", "' pennyweight", "( ounces"})
        Me.ComboBox16.Location = New System.Drawing.Point(48, 40)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox16.TabIndex = 10
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(368, 40)
        Me.TextBox17.MaxLength = 9
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(64, 20)
        Me.TextBox17.TabIndex = 9
        Me.TextBox17.Text = "60000"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(440, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 16)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "Tare"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(368, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Gross"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(56, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "SB-1"
        '
        'ComboBox15
        '
        Me.ComboBox15.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox15.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(32, 21)
        Me.ComboBox15.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "ADDR"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(152, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "SB-2"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(216, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "SB-3"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(312, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "SB-4"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(440, 40)
        Me.TextBox16.MaxLength = 8
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(64, 20)
        Me.TextBox16.TabIndex = 8
        Me.TextBox16.Text = "00"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox13)
        Me.GroupBox4.Controls.Add(Me.ComboBox14)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.TextBox15)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Toledo Address 5 <TOL5>"
        '
        'ComboBox13
        '
        Me.ComboBox13.Items.AddRange(New Object() {"     (Pounds/Gross)", "0   (Kilogram/Gross)", "!    (Pounds/Net)", "1   (Kilogram/Net)", " & (Tons/Gross)", " ""   (metric Tons/Gross)", " $  (Troy Ounces/Gross)", " !   (Grams/Gross)", " % (Penny Weight/Gross)", " #  (Ounces/Gross)", "!& (Tons/Net)", "!""  (Metric Tons/Net)", "!$  (Troy Ounces/Net)", "!!   (Grams/Net)", "!% (Penny Weight/Net)", "!#  (Ounces/Net)"})
        Me.ComboBox13.Location = New System.Drawing.Point(88, 40)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox13.TabIndex = 7
        '
        'ComboBox14
        '
        Me.ComboBox14.Items.AddRange(New Object() {"    XXXX00", "!   XXXXX0", """  XXXXXX", "#  XXXXX.X", "$   XXXX.XX", "% XXX.XXX", "& XX.XXXX", "'    X.XXXXX"})
        Me.ComboBox14.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox14.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(88, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Details"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 24)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Decimal Point"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(280, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 16)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Tare 5"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(224, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Gross 5"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(280, 40)
        Me.TextBox14.MaxLength = 6
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(48, 20)
        Me.TextBox14.TabIndex = 1
        Me.TextBox14.Text = "    00"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(224, 40)
        Me.TextBox15.MaxLength = 6
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(48, 20)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Text = "555555"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox11)
        Me.GroupBox3.Controls.Add(Me.ComboBox12)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.TextBox12)
        Me.GroupBox3.Controls.Add(Me.TextBox13)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Toledo Address 3 <TOL3>"
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"     (Pounds/Gross)", "0   (Kilogram/Gross)", "!    (Pounds/Net)", "1   (Kilogram/Net)", " & (Tons/Gross)", " ""   (metric Tons/Gross)", " $  (Troy Ounces/Gross)", " !   (Grams/Gross)", " % (Penny Weight/Gross)", " #  (Ounces/Gross)", "!& (Tons/Net)", "!""  (Metric Tons/Net)", "!$  (Troy Ounces/Net)", "!!   (Grams/Net)", "!% (Penny Weight/Net)", "!#  (Ounces/Net)"})
        Me.ComboBox11.Location = New System.Drawing.Point(88, 40)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox11.TabIndex = 7
        '
        'ComboBox12
        '
        Me.ComboBox12.Items.AddRange(New Object() {"    XXXX00", "!   XXXXX0", """  XXXXXX", "#  XXXXX.X", "$   XXXX.XX", "% XXX.XXX", "& XX.XXXX", "'    X.XXXXX"})
        Me.ComboBox12.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox12.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(88, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Details"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 24)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Decimal Point"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(280, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Tare 3"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(224, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 16)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Gross 3"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(280, 40)
        Me.TextBox12.MaxLength = 6
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(48, 20)
        Me.TextBox12.TabIndex = 1
        Me.TextBox12.Text = "    00"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(224, 40)
        Me.TextBox13.MaxLength = 6
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(48, 20)
        Me.TextBox13.TabIndex = 0
        Me.TextBox13.Text = "333333"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox9)
        Me.GroupBox2.Controls.Add(Me.ComboBox10)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Toledo Address 2 <TOL2>"
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {"     (Pounds/Gross)", "0   (Kilogram/Gross)", "!    (Pounds/Net)", "1   (Kilogram/Net)", " & (Tons/Gross)", " ""   (metric Tons/Gross)", " $  (Troy Ounces/Gross)", " !   (Grams/Gross)", " % (Penny Weight/Gross)", " #  (Ounces/Gross)", "!& (Tons/Net)", "!""  (Metric Tons/Net)", "!$  (Troy Ounces/Net)", "!!   (Grams/Net)", "!% (Penny Weight/Net)", "!#  (Ounces/Net)"})
        Me.ComboBox9.Location = New System.Drawing.Point(88, 40)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox9.TabIndex = 7
        '
        'ComboBox10
        '
        Me.ComboBox10.Items.AddRange(New Object() {"    XXXX00", "!   XXXXX0", """  XXXXXX", "#  XXXXX.X", "$   XXXX.XX", "% XXX.XXX", "& XX.XXXX", "'    X.XXXXX"})
        Me.ComboBox10.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox10.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(88, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Details"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 24)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Decimal Point"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(280, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Tare 2"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(224, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Gross 2"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(280, 40)
        Me.TextBox10.MaxLength = 6
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(48, 20)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.Text = "    00"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(224, 40)
        Me.TextBox11.MaxLength = 6
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(48, 20)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Text = "222222"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toledo Address 1 <TOL1>"
        '
        'ComboBox8
        '
        Me.ComboBox8.Items.AddRange(New Object() {"     (Pounds/Gross)", "0   (Kilogram/Gross)", "!    (Pounds/Net)", "1   (Kilogram/Net)", " & (Tons/Gross)", " ""   (metric Tons/Gross)", " $  (Troy Ounces/Gross)", " !   (Grams/Gross)", " % (Penny Weight/Gross)", " #  (Ounces/Gross)", "!& (Tons/Net)", "!""  (Metric Tons/Net)", "!$  (Troy Ounces/Net)", "!!   (Grams/Net)", "!% (Penny Weight/Net)", "!#  (Ounces/Net)"})
        Me.ComboBox8.Location = New System.Drawing.Point(88, 40)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox8.TabIndex = 7
        '
        'ComboBox5
        '
        Me.ComboBox5.Items.AddRange(New Object() {"    XXXX00", "!   XXXXX0", """  XXXXXX", "#  XXXXX.X", "$   XXXX.XX", "% XXX.XXX", "& XX.XXXX", "'    X.XXXXX"})
        Me.ComboBox5.Location = New System.Drawing.Point(8, 40)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox5.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(88, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Details"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 24)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Decimal Point"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(280, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Tare 1"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(224, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Gross 1"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(280, 40)
        Me.TextBox9.MaxLength = 6
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(48, 20)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Text = "    00"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(224, 40)
        Me.TextBox8.MaxLength = 6
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(48, 20)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "111111"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(880, 334)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Cheat Sheet"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label75)
        Me.GroupBox11.Controls.Add(Me.Label79)
        Me.GroupBox11.Controls.Add(Me.Label88)
        Me.GroupBox11.Controls.Add(Me.Label77)
        Me.GroupBox11.Controls.Add(Me.Label64)
        Me.GroupBox11.Controls.Add(Me.Label76)
        Me.GroupBox11.Controls.Add(Me.Label65)
        Me.GroupBox11.Controls.Add(Me.Label78)
        Me.GroupBox11.Controls.Add(Me.Label80)
        Me.GroupBox11.Controls.Add(Me.Label83)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label85)
        Me.GroupBox11.Controls.Add(Me.Label89)
        Me.GroupBox11.Controls.Add(Me.Label87)
        Me.GroupBox11.Controls.Add(Me.Label82)
        Me.GroupBox11.Controls.Add(Me.Label86)
        Me.GroupBox11.Controls.Add(Me.Label84)
        Me.GroupBox11.Controls.Add(Me.Label81)
        Me.GroupBox11.Location = New System.Drawing.Point(400, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(464, 312)
        Me.GroupBox11.TabIndex = 36
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Counter"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 88)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(144, 23)
        Me.Label75.TabIndex = 20
        Me.Label75.Text = "<COUNTERDP>  ###0.00"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 216)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(144, 23)
        Me.Label79.TabIndex = 24
        Me.Label79.Text = "<COUNTER3>  ##0"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(8, 280)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(144, 23)
        Me.Label88.TabIndex = 33
        Me.Label88.Text = "<COUNTER5>  ####0"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 152)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(144, 23)
        Me.Label77.TabIndex = 22
        Me.Label77.Text = "<COUNTERDP3>  ##0.000"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(8, 24)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(144, 23)
        Me.Label64.TabIndex = 18
        Me.Label64.Text = "<COUNTERZ>  000000"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 120)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(144, 23)
        Me.Label76.TabIndex = 21
        Me.Label76.Text = "<COUNTERDP1> ####0.0"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(8, 56)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(144, 23)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "<COUNTER>  #####0"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(8, 184)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(144, 23)
        Me.Label78.TabIndex = 23
        Me.Label78.Text = "<COUNTER2> #0"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(8, 248)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(144, 23)
        Me.Label80.TabIndex = 25
        Me.Label80.Text = "<COUNTER4>  ###0"
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(168, 120)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(256, 23)
        Me.Label83.TabIndex = 28
        Me.Label83.Text = "315.0  show tens place"
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(168, 24)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(288, 23)
        Me.Label90.TabIndex = 35
        Me.Label90.Text = "000123 (6 digit withLeading Zeros)"
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(168, 184)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(272, 23)
        Me.Label85.TabIndex = 30
        Me.Label85.Text = "12 (2 digit with leading spaces)"
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(168, 248)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(288, 23)
        Me.Label89.TabIndex = 34
        Me.Label89.Text = "1234 (4 digit with leading spaces)"
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(168, 280)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(288, 23)
        Me.Label87.TabIndex = 32
        Me.Label87.Text = "12345 (5 digit with leading spaces)"
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(168, 88)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(264, 23)
        Me.Label82.TabIndex = 27
        Me.Label82.Text = "3.50 show hundredths place"
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(168, 216)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(272, 23)
        Me.Label86.TabIndex = 31
        Me.Label86.Text = "123 (3 digit with leading spaces)"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(168, 152)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(272, 23)
        Me.Label84.TabIndex = 29
        Me.Label84.Text = "3.150 show thousandths place"
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(168, 56)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(288, 23)
        Me.Label81.TabIndex = 26
        Me.Label81.Text = "123 (6 digit with Leading Spaces)"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label62)
        Me.GroupBox10.Controls.Add(Me.Label72)
        Me.GroupBox10.Controls.Add(Me.Label68)
        Me.GroupBox10.Controls.Add(Me.Label63)
        Me.GroupBox10.Controls.Add(Me.Label70)
        Me.GroupBox10.Controls.Add(Me.Label67)
        Me.GroupBox10.Controls.Add(Me.Label66)
        Me.GroupBox10.Controls.Add(Me.Label71)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(320, 152)
        Me.GroupBox10.TabIndex = 17
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Date"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(16, 24)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(128, 23)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "<DATELN> MM/dd/yyyy"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(168, 24)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(136, 23)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "01/15/2009"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(168, 56)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(136, 23)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "01/15/09"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(16, 56)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(120, 23)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "<DATESN>  MM/dd/yy"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(168, 88)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(136, 23)
        Me.Label70.TabIndex = 11
        Me.Label70.Text = "JAN 15, 2009"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 88)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(144, 23)
        Me.Label67.TabIndex = 8
        Me.Label67.Text = "<DATELA>  MMM dd, yyyy"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(16, 120)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 23)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "<DATESA>  MMM dd"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(168, 120)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 23)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "JAN 15"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.Label74)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.Label61)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(320, 120)
        Me.GroupBox9.TabIndex = 16
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Time"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(160, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(104, 23)
        Me.Label73.TabIndex = 14
        Me.Label73.Text = "01:47 PM"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(160, 88)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(104, 23)
        Me.Label69.TabIndex = 10
        Me.Label69.Text = "13:47"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(160, 56)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(104, 23)
        Me.Label74.TabIndex = 15
        Me.Label74.Text = "01:47"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "<TIMEAMPM> hh:mm tt"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(16, 88)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 23)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "<TIMEMIL>  HH:mm"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(16, 56)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "<TIME>  hh:mm"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBox24)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(880, 334)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ASCII TABLE"
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(176, 8)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(408, 320)
        Me.TextBox24.TabIndex = 0
        Me.TextBox24.Text = vbCrLf & vbTab & "ASCII" & vbTab & "HEX" & vbTab & "Dec" & vbTab & "|" & vbTab & "ASCII" & vbTab & "HEX" & vbTab & "Dec" & vbCrLf &
            "-------------------------------------------------------------------------------------------------" & vbCrLf &
            vbTab & "NUL" & vbTab & "0" & vbTab & "0" & vbTab & "|" & vbTab & "DLE" & vbTab & "10" & vbTab & "16" & vbCrLf &
            vbTab & "SOH" & vbTab & "1" & vbTab & "1" & vbTab & "|" & vbTab & "DC1" & vbTab & "11" & vbTab & "17" & vbCrLf &
            vbTab & "STX" & vbTab & "2" & vbTab & "2" & vbTab & "|" & vbTab & "DC2" & vbTab & "12" & vbTab & "18" & vbCrLf &
            vbTab & "ETX" & vbTab & "3" & vbTab & "3" & vbTab & "|" & vbTab & "DC3" & vbTab & "13" & vbTab & "19" & vbCrLf &
            vbTab & "EOT" & vbTab & "4" & vbTab & "4" & vbTab & "|" & vbTab & "DC4" & vbTab & "14" & vbTab & "20" & vbCrLf &
            vbTab & "ENQ" & vbTab & "5" & vbTab & "5" & vbTab & "|" & vbTab & "NAK" & vbTab & "15" & vbTab & "21" & vbCrLf &
            vbTab & "ACK" & vbTab & "6" & vbTab & "6" & vbTab & "|" & vbTab & "SYN" & vbTab & "16" & vbTab & "22" & vbCrLf &
            vbTab & "BEL" & vbTab & "7" & vbTab & "7" & vbTab & "|" & vbTab & "ETB" & vbTab & "17" & vbTab & "23" & vbCrLf &
            vbTab & "BS" & vbTab & "8" & vbTab & "8" & vbTab & "|" & vbTab & "CAN" & vbTab & "18" & vbTab & "24" & vbCrLf &
            vbTab & "TAB" & vbTab & "9" & vbTab & "9" & vbTab & "|" & vbTab & "EM" & vbTab & "19" & vbTab & "25" & vbCrLf &
            vbTab & "LF" & vbTab & "A" & vbTab & "10" & vbTab & "|" & vbTab & "SUB" & vbTab & "1A" & vbTab & "26" & vbCrLf &
            vbTab & "VT" & vbTab & "B" & vbTab & "11" & vbTab & "|" & vbTab & "ESC" & vbTab & "1B" & vbTab & "27" & vbCrLf &
            vbTab & "FF" & vbTab & "C" & vbTab & "12" & vbTab & "|" & vbTab & "FS" & vbTab & "1C" & vbTab & "28" & vbCrLf &
            vbTab & "CR" & vbTab & "D" & vbTab & "13" & vbTab & "|" & vbTab & "GS" & vbTab & "1D" & vbTab & "29" & vbCrLf &
            vbTab & "SO" & vbTab & "E" & vbTab & "14" & vbTab & "|" & vbTab & "RS" & vbTab & "1E" & vbTab & "30" & vbCrLf &
            vbTab & "SI" & vbTab & "F" & vbTab & "15" & vbTab & "|" & vbTab & "US" & vbTab & "1F" & vbTab & "31" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "|" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "|" & vbTab & "SPACE" & vbTab & "20" & vbTab & "32" & vbTab & vbTab & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "|" & vbTab & "DEL" & vbTab & "7F" & vbTab & "127" & vbTab
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox25)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(880, 334)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Last Close"
        '
        'TextBox25
        '
        Me.TextBox25.AcceptsReturn = True
        Me.TextBox25.AcceptsTab = True
        Me.TextBox25.Location = New System.Drawing.Point(8, 8)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox25.Size = New System.Drawing.Size(864, 320)
        Me.TextBox25.TabIndex = 0
        Me.TextBox25.Text = ""
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.ImageIndex = 3
        Me.ToolBarButton10.Text = "Stop TX"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 4
        Me.ToolBarButton11.Text = "Reset Counter"
        '
        'Separator1
        '
        Me.Separator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Separator2
        '
        Me.Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(904, 471)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ToolBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valvinor Stream Viewer"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

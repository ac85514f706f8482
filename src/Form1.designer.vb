Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.KalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MesecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AprToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JulToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OctToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NovToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GodinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeyofYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PraznicibgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuThemesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStandartTopicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTopic1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTopic2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuShowThisSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.TimeZone2 = New System.Windows.Forms.Label
        Me.TimeZone1 = New System.Windows.Forms.Label
        Me.CityList2 = New System.Windows.Forms.ComboBox
        Me.CityList1 = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.txtShowIn = New System.Windows.Forms.TextBox
        Me.txtDateCreate = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Labelfile = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SetMonth = New System.Windows.Forms.ComboBox
        Me.SetDay = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SetMin = New System.Windows.Forms.ComboBox
        Me.SetHour = New System.Windows.Forms.ComboBox
        Me.AppButton = New System.Windows.Forms.Button
        Me.EraseButton = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.week06 = New System.Windows.Forms.Label
        Me.week05 = New System.Windows.Forms.Label
        Me.week04 = New System.Windows.Forms.Label
        Me.week03 = New System.Windows.Forms.Label
        Me.week02 = New System.Windows.Forms.Label
        Me.week01 = New System.Windows.Forms.Label
        Me.lblWeekNumber = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.labelweek = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.L1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.L2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.L3 = New System.Windows.Forms.Label
        Me.L4 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.L5 = New System.Windows.Forms.Label
        Me.Den_Ot_Godina = New System.Windows.Forms.Label
        Me.Godin = New System.Windows.Forms.NumericUpDown
        Me.Mes = New System.Windows.Forms.ComboBox
        Me.L6 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.L7 = New System.Windows.Forms.Label
        Me.L8 = New System.Windows.Forms.Label
        Me.L9 = New System.Windows.Forms.Label
        Me.L10 = New System.Windows.Forms.Label
        Me.L11 = New System.Windows.Forms.Label
        Me.L38 = New System.Windows.Forms.Label
        Me.L12 = New System.Windows.Forms.Label
        Me.L37 = New System.Windows.Forms.Label
        Me.L13 = New System.Windows.Forms.Label
        Me.L36 = New System.Windows.Forms.Label
        Me.L14 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.L15 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.L16 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.L17 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.L18 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.L19 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.L20 = New System.Windows.Forms.Label
        Me.L21 = New System.Windows.Forms.Label
        Me.L35 = New System.Windows.Forms.Label
        Me.L22 = New System.Windows.Forms.Label
        Me.L34 = New System.Windows.Forms.Label
        Me.L23 = New System.Windows.Forms.Label
        Me.L33 = New System.Windows.Forms.Label
        Me.L24 = New System.Windows.Forms.Label
        Me.L32 = New System.Windows.Forms.Label
        Me.L25 = New System.Windows.Forms.Label
        Me.L31 = New System.Windows.Forms.Label
        Me.L26 = New System.Windows.Forms.Label
        Me.L30 = New System.Windows.Forms.Label
        Me.L27 = New System.Windows.Forms.Label
        Me.L29 = New System.Windows.Forms.Label
        Me.L28 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.KalendarToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToDayToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MesecToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JanToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FebToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AprToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MayToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JunToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JulToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AugToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SepToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OctToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NovToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DecToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GodinaToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeyofYearToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PraznicibgToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.HideToolStripMenuItem1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuThemesToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStandartTopicToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTopic1ToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTopic2ToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerToolStripMenuItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuScreenSaverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSFullToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSTranspToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuFullToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTranspToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Godin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Window
        Me.Button1.Location = New System.Drawing.Point(289, 364)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 71
        Me.Button1.Text = "Скрий"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Window
        Me.Button3.Location = New System.Drawing.Point(12, 364)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(130, 23)
        Me.Button3.TabIndex = 76
        Me.Button3.Text = "За автора"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'KalendarToolStripMenuItem
        '
        Me.KalendarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToDayToolStripMenuItem, Me.MesecToolStripMenuItem, Me.GodinaToolStripMenuItem, Me.DeyofYearToolStripMenuItem, Me.PraznicibgToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutToolStripMenuItem, Me.ToolStripSeparator1, Me.HideToolStripMenuItem1})
        Me.KalendarToolStripMenuItem.Name = "KalendarToolStripMenuItem"
        Me.KalendarToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.KalendarToolStripMenuItem.Text = "Календар"
        '
        'ToDayToolStripMenuItem
        '
        Me.ToDayToolStripMenuItem.Name = "ToDayToolStripMenuItem"
        Me.ToDayToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ToDayToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ToDayToolStripMenuItem.Text = "Днес"
        '
        'MesecToolStripMenuItem
        '
        Me.MesecToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JanToolStripMenuItem, Me.FebToolStripMenuItem, Me.MarToolStripMenuItem, Me.AprToolStripMenuItem, Me.MayToolStripMenuItem, Me.JunToolStripMenuItem, Me.JulToolStripMenuItem, Me.AugToolStripMenuItem, Me.SepToolStripMenuItem, Me.OctToolStripMenuItem, Me.NovToolStripMenuItem, Me.DecToolStripMenuItem})
        Me.MesecToolStripMenuItem.Name = "MesecToolStripMenuItem"
        Me.MesecToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.MesecToolStripMenuItem.Text = "Месец ..."
        '
        'JanToolStripMenuItem
        '
        Me.JanToolStripMenuItem.Name = "JanToolStripMenuItem"
        Me.JanToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JanToolStripMenuItem.Text = "Януари"
        '
        'FebToolStripMenuItem
        '
        Me.FebToolStripMenuItem.Name = "FebToolStripMenuItem"
        Me.FebToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.FebToolStripMenuItem.Text = "Февруари"
        '
        'MarToolStripMenuItem
        '
        Me.MarToolStripMenuItem.Name = "MarToolStripMenuItem"
        Me.MarToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MarToolStripMenuItem.Text = "Март"
        '
        'AprToolStripMenuItem
        '
        Me.AprToolStripMenuItem.Name = "AprToolStripMenuItem"
        Me.AprToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AprToolStripMenuItem.Text = "Април"
        '
        'MayToolStripMenuItem
        '
        Me.MayToolStripMenuItem.Name = "MayToolStripMenuItem"
        Me.MayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MayToolStripMenuItem.Text = "Май"
        '
        'JunToolStripMenuItem
        '
        Me.JunToolStripMenuItem.Name = "JunToolStripMenuItem"
        Me.JunToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JunToolStripMenuItem.Text = "Юни"
        '
        'JulToolStripMenuItem
        '
        Me.JulToolStripMenuItem.Name = "JulToolStripMenuItem"
        Me.JulToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JulToolStripMenuItem.Text = "Юли"
        '
        'AugToolStripMenuItem
        '
        Me.AugToolStripMenuItem.Name = "AugToolStripMenuItem"
        Me.AugToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AugToolStripMenuItem.Text = "Август"
        '
        'SepToolStripMenuItem
        '
        Me.SepToolStripMenuItem.Name = "SepToolStripMenuItem"
        Me.SepToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SepToolStripMenuItem.Text = "Септември"
        '
        'OctToolStripMenuItem
        '
        Me.OctToolStripMenuItem.Name = "OctToolStripMenuItem"
        Me.OctToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.OctToolStripMenuItem.Text = "Октомври"
        '
        'NovToolStripMenuItem
        '
        Me.NovToolStripMenuItem.Name = "NovToolStripMenuItem"
        Me.NovToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.NovToolStripMenuItem.Text = "Ноември"
        '
        'DecToolStripMenuItem
        '
        Me.DecToolStripMenuItem.Name = "DecToolStripMenuItem"
        Me.DecToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DecToolStripMenuItem.Text = "Декември"
        '
        'GodinaToolStripMenuItem
        '
        Me.GodinaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem18})
        Me.GodinaToolStripMenuItem.Name = "GodinaToolStripMenuItem"
        Me.GodinaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.GodinaToolStripMenuItem.Text = "Година ..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem2.Text = "2099"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem3.Text = "2090"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem4.Text = "2080"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem5.Text = "2070"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem6.Text = "2060"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem7.Text = "2050"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem8.Text = "2040"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem9.Text = "2030"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem10.Text = "2020"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem11.Text = "2010"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem12.Text = "2000"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem13.Text = "1990"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem18.Text = "1900"
        '
        'DeyofYearToolStripMenuItem
        '
        Me.DeyofYearToolStripMenuItem.Name = "DeyofYearToolStripMenuItem"
        Me.DeyofYearToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DeyofYearToolStripMenuItem.Text = "Ден от годината"
        '
        'PraznicibgToolStripMenuItem
        '
        Me.PraznicibgToolStripMenuItem.Name = "PraznicibgToolStripMenuItem"
        Me.PraznicibgToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PraznicibgToolStripMenuItem.Text = "Национални празници"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AboutToolStripMenuItem.Text = "За автора"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'HideToolStripMenuItem1
        '
        Me.HideToolStripMenuItem1.Name = "HideToolStripMenuItem1"
        Me.HideToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.HideToolStripMenuItem1.Text = "Скрий"
        '
        'MnuThemesToolStripMenuItem
        '
        Me.MnuThemesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStandartTopicToolStripMenuItem, Me.MnuTopic1ToolStripMenuItem, Me.MnuTopic2ToolStripMenuItem})
        Me.MnuThemesToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MnuThemesToolStripMenuItem.Name = "MnuThemesToolStripMenuItem"
        Me.MnuThemesToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.MnuThemesToolStripMenuItem.Text = "Изглед"
        '
        'MnuStandartTopicToolStripMenuItem
        '
        Me.MnuStandartTopicToolStripMenuItem.Name = "MnuStandartTopicToolStripMenuItem"
        Me.MnuStandartTopicToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuStandartTopicToolStripMenuItem.Text = "Стандартен"
        '
        'MnuTopic1ToolStripMenuItem
        '
        Me.MnuTopic1ToolStripMenuItem.Name = "MnuTopic1ToolStripMenuItem"
        Me.MnuTopic1ToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuTopic1ToolStripMenuItem.Text = "Тема 1"
        '
        'MnuTopic2ToolStripMenuItem
        '
        Me.MnuTopic2ToolStripMenuItem.Name = "MnuTopic2ToolStripMenuItem"
        Me.MnuTopic2ToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuTopic2ToolStripMenuItem.Text = "Тема 2"
        '
        'OtherToolStripMenuItem
        '
        Me.OtherToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimerToolStripMenuItem, Me.ClockToolStripMenuItem})
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.OtherToolStripMenuItem.Text = "Други"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.TimerToolStripMenuItem.Text = "Таймер"
        '
        'ClockToolStripMenuItem
        '
        Me.ClockToolStripMenuItem.Name = "ClockToolStripMenuItem"
        Me.ClockToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ClockToolStripMenuItem.Text = "Часовник"
        '
        'Timer1
        '
        Me.Timer1.Interval = 18
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuShowThisSaveToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(68, 26)
        '
        'MnuShowThisSaveToolStripMenuItem
        '
        Me.MnuShowThisSaveToolStripMenuItem.Name = "MnuShowThisSaveToolStripMenuItem"
        Me.MnuShowThisSaveToolStripMenuItem.Size = New System.Drawing.Size(67, 22)
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Window
        Me.Button8.Location = New System.Drawing.Point(153, 364)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(130, 23)
        Me.Button8.TabIndex = 77
        Me.Button8.Text = "Скрийнсейвър"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.TimeZone2)
        Me.TabPage4.Controls.Add(Me.TimeZone1)
        Me.TabPage4.Controls.Add(Me.CityList2)
        Me.TabPage4.Controls.Add(Me.CityList1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(373, 302)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Часови зони"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 262)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "-"
        Me.Label11.Visible = False
        '
        'TimeZone2
        '
        Me.TimeZone2.BackColor = System.Drawing.Color.Gold
        Me.TimeZone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeZone2.Location = New System.Drawing.Point(6, 166)
        Me.TimeZone2.Name = "TimeZone2"
        Me.TimeZone2.Size = New System.Drawing.Size(241, 47)
        Me.TimeZone2.TabIndex = 91
        Me.TimeZone2.Text = "--:--:--"
        Me.TimeZone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimeZone1
        '
        Me.TimeZone1.BackColor = System.Drawing.Color.Gold
        Me.TimeZone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeZone1.Location = New System.Drawing.Point(6, 49)
        Me.TimeZone1.Name = "TimeZone1"
        Me.TimeZone1.Size = New System.Drawing.Size(241, 43)
        Me.TimeZone1.TabIndex = 90
        Me.TimeZone1.Text = "--:--:--"
        Me.TimeZone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CityList2
        '
        Me.CityList2.FormattingEnabled = True
        Me.CityList2.Location = New System.Drawing.Point(6, 132)
        Me.CityList2.Name = "CityList2"
        Me.CityList2.Size = New System.Drawing.Size(241, 21)
        Me.CityList2.TabIndex = 89
        '
        'CityList1
        '
        Me.CityList1.FormattingEnabled = True
        Me.CityList1.Location = New System.Drawing.Point(6, 15)
        Me.CityList1.Name = "CityList1"
        Me.CityList1.Size = New System.Drawing.Size(241, 21)
        Me.CityList1.TabIndex = 88
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.txtShowIn)
        Me.TabPage3.Controls.Add(Me.txtDateCreate)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Labelfile)
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.ListBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(373, 302)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Преглед - записки"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(172, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "---"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox1.TabIndex = 84
        '
        'txtShowIn
        '
        Me.txtShowIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtShowIn.Location = New System.Drawing.Point(175, 145)
        Me.txtShowIn.MaxLength = 50
        Me.txtShowIn.Name = "txtShowIn"
        Me.txtShowIn.ReadOnly = True
        Me.txtShowIn.Size = New System.Drawing.Size(180, 20)
        Me.txtShowIn.TabIndex = 2
        '
        'txtDateCreate
        '
        Me.txtDateCreate.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateCreate.Location = New System.Drawing.Point(175, 184)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(180, 20)
        Me.txtDateCreate.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(175, 46)
        Me.TextBox4.MaxLength = 1000
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(180, 80)
        Me.TextBox4.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(172, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(137, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Дата и час за показване:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(172, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Дата на създаване:"
        '
        'Labelfile
        '
        Me.Labelfile.AutoSize = True
        Me.Labelfile.Location = New System.Drawing.Point(172, 207)
        Me.Labelfile.Name = "Labelfile"
        Me.Labelfile.Size = New System.Drawing.Size(19, 13)
        Me.Labelfile.TabIndex = 11
        Me.Labelfile.Text = "----"
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(175, 223)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(180, 26)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "Изтрий запис"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(6, 256)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 40)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Опресни списък  със записки"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(172, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Съдържание:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Преглед по:"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 46)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(150, 199)
        Me.ListBox1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.SetMonth)
        Me.TabPage2.Controls.Add(Me.SetDay)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.SetMin)
        Me.TabPage2.Controls.Add(Me.SetHour)
        Me.TabPage2.Controls.Add(Me.AppButton)
        Me.TabPage2.Controls.Add(Me.EraseButton)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(373, 302)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Съобщения & Записки"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(136, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Месец :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(148, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Ден :"
        '
        'SetMonth
        '
        Me.SetMonth.BackColor = System.Drawing.Color.LightCyan
        Me.SetMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetMonth.FormattingEnabled = True
        Me.SetMonth.Location = New System.Drawing.Point(188, 130)
        Me.SetMonth.Name = "SetMonth"
        Me.SetMonth.Size = New System.Drawing.Size(70, 21)
        Me.SetMonth.TabIndex = 4
        '
        'SetDay
        '
        Me.SetDay.BackColor = System.Drawing.Color.LightCyan
        Me.SetDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetDay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetDay.FormattingEnabled = True
        Me.SetDay.Location = New System.Drawing.Point(188, 157)
        Me.SetDay.MaxDropDownItems = 15
        Me.SetDay.Name = "SetDay"
        Me.SetDay.Size = New System.Drawing.Size(70, 21)
        Me.SetDay.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 214)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(358, 82)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Съобщение след нулиране на таймера :"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(272, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 22)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Изчисти"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightCyan
        Me.Button4.Location = New System.Drawing.Point(272, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Покажи таймер"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(6, 19)
        Me.TextBox2.MaxLength = 300
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(260, 51)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Text = "Няма добавено съобщение към таймера"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Минути :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Час :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(258, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Задай дата и час за показване на съобщението :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Въведи съобщение :"
        '
        'SetMin
        '
        Me.SetMin.BackColor = System.Drawing.Color.LightCyan
        Me.SetMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetMin.DropDownWidth = 65
        Me.SetMin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetMin.FormattingEnabled = True
        Me.SetMin.IntegralHeight = False
        Me.SetMin.Location = New System.Drawing.Point(59, 157)
        Me.SetMin.MaxDropDownItems = 15
        Me.SetMin.Name = "SetMin"
        Me.SetMin.Size = New System.Drawing.Size(70, 21)
        Me.SetMin.TabIndex = 3
        '
        'SetHour
        '
        Me.SetHour.BackColor = System.Drawing.Color.LightCyan
        Me.SetHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetHour.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetHour.FormattingEnabled = True
        Me.SetHour.Location = New System.Drawing.Point(59, 130)
        Me.SetHour.MaxDropDownItems = 15
        Me.SetHour.Name = "SetHour"
        Me.SetHour.Size = New System.Drawing.Size(70, 21)
        Me.SetHour.TabIndex = 2
        '
        'AppButton
        '
        Me.AppButton.BackColor = System.Drawing.Color.LightCyan
        Me.AppButton.Image = CType(resources.GetObject("AppButton.Image"), System.Drawing.Image)
        Me.AppButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AppButton.Location = New System.Drawing.Point(264, 128)
        Me.AppButton.Name = "AppButton"
        Me.AppButton.Size = New System.Drawing.Size(105, 50)
        Me.AppButton.TabIndex = 6
        Me.AppButton.Text = "Приложи"
        Me.AppButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AppButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AppButton.UseVisualStyleBackColor = False
        '
        'EraseButton
        '
        Me.EraseButton.Location = New System.Drawing.Point(264, 70)
        Me.EraseButton.Name = "EraseButton"
        Me.EraseButton.Size = New System.Drawing.Size(105, 23)
        Me.EraseButton.TabIndex = 1
        Me.EraseButton.Text = "Изчисти"
        Me.EraseButton.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox1.Location = New System.Drawing.Point(8, 23)
        Me.TextBox1.MaxLength = 150
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(250, 70)
        Me.TextBox1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.week06)
        Me.TabPage1.Controls.Add(Me.week05)
        Me.TabPage1.Controls.Add(Me.week04)
        Me.TabPage1.Controls.Add(Me.week03)
        Me.TabPage1.Controls.Add(Me.week02)
        Me.TabPage1.Controls.Add(Me.week01)
        Me.TabPage1.Controls.Add(Me.lblWeekNumber)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.labelweek)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.L1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.L2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.L3)
        Me.TabPage1.Controls.Add(Me.L4)
        Me.TabPage1.Controls.Add(Me.ProgressBar1)
        Me.TabPage1.Controls.Add(Me.L5)
        Me.TabPage1.Controls.Add(Me.Den_Ot_Godina)
        Me.TabPage1.Controls.Add(Me.Godin)
        Me.TabPage1.Controls.Add(Me.Mes)
        Me.TabPage1.Controls.Add(Me.L6)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.L7)
        Me.TabPage1.Controls.Add(Me.L8)
        Me.TabPage1.Controls.Add(Me.L9)
        Me.TabPage1.Controls.Add(Me.L10)
        Me.TabPage1.Controls.Add(Me.L11)
        Me.TabPage1.Controls.Add(Me.L38)
        Me.TabPage1.Controls.Add(Me.L12)
        Me.TabPage1.Controls.Add(Me.L37)
        Me.TabPage1.Controls.Add(Me.L13)
        Me.TabPage1.Controls.Add(Me.L36)
        Me.TabPage1.Controls.Add(Me.L14)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.L15)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.L16)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.L17)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.L18)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.L19)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.L20)
        Me.TabPage1.Controls.Add(Me.L21)
        Me.TabPage1.Controls.Add(Me.L35)
        Me.TabPage1.Controls.Add(Me.L22)
        Me.TabPage1.Controls.Add(Me.L34)
        Me.TabPage1.Controls.Add(Me.L23)
        Me.TabPage1.Controls.Add(Me.L33)
        Me.TabPage1.Controls.Add(Me.L24)
        Me.TabPage1.Controls.Add(Me.L32)
        Me.TabPage1.Controls.Add(Me.L25)
        Me.TabPage1.Controls.Add(Me.L31)
        Me.TabPage1.Controls.Add(Me.L26)
        Me.TabPage1.Controls.Add(Me.L30)
        Me.TabPage1.Controls.Add(Me.L27)
        Me.TabPage1.Controls.Add(Me.L29)
        Me.TabPage1.Controls.Add(Me.L28)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(373, 302)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Календар"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'week06
        '
        Me.week06.AutoSize = True
        Me.week06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week06.ForeColor = System.Drawing.Color.Gray
        Me.week06.Location = New System.Drawing.Point(15, 180)
        Me.week06.Name = "week06"
        Me.week06.Size = New System.Drawing.Size(14, 13)
        Me.week06.TabIndex = 91
        Me.week06.Text = "0"
        '
        'week05
        '
        Me.week05.AutoSize = True
        Me.week05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week05.ForeColor = System.Drawing.Color.Gray
        Me.week05.Location = New System.Drawing.Point(15, 152)
        Me.week05.Name = "week05"
        Me.week05.Size = New System.Drawing.Size(14, 13)
        Me.week05.TabIndex = 90
        Me.week05.Text = "0"
        '
        'week04
        '
        Me.week04.AutoSize = True
        Me.week04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week04.ForeColor = System.Drawing.Color.Gray
        Me.week04.Location = New System.Drawing.Point(15, 124)
        Me.week04.Name = "week04"
        Me.week04.Size = New System.Drawing.Size(14, 13)
        Me.week04.TabIndex = 89
        Me.week04.Text = "0"
        '
        'week03
        '
        Me.week03.AutoSize = True
        Me.week03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week03.ForeColor = System.Drawing.Color.Gray
        Me.week03.Location = New System.Drawing.Point(15, 96)
        Me.week03.Name = "week03"
        Me.week03.Size = New System.Drawing.Size(14, 13)
        Me.week03.TabIndex = 88
        Me.week03.Text = "0"
        '
        'week02
        '
        Me.week02.AutoSize = True
        Me.week02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week02.ForeColor = System.Drawing.Color.Gray
        Me.week02.Location = New System.Drawing.Point(15, 68)
        Me.week02.Name = "week02"
        Me.week02.Size = New System.Drawing.Size(14, 13)
        Me.week02.TabIndex = 87
        Me.week02.Text = "0"
        '
        'week01
        '
        Me.week01.AutoSize = True
        Me.week01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.week01.ForeColor = System.Drawing.Color.Gray
        Me.week01.Location = New System.Drawing.Point(15, 40)
        Me.week01.Name = "week01"
        Me.week01.Size = New System.Drawing.Size(14, 13)
        Me.week01.TabIndex = 84
        Me.week01.Text = "0"
        '
        'lblWeekNumber
        '
        Me.lblWeekNumber.AutoSize = True
        Me.lblWeekNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblWeekNumber.ForeColor = System.Drawing.Color.Gray
        Me.lblWeekNumber.Location = New System.Drawing.Point(6, 10)
        Me.lblWeekNumber.Name = "lblWeekNumber"
        Me.lblWeekNumber.Size = New System.Drawing.Size(33, 13)
        Me.lblWeekNumber.TabIndex = 86
        Me.lblWeekNumber.Text = "Сед."
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(66, 201)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(179, 17)
        Me.CheckBox1.TabIndex = 84
        Me.CheckBox1.Text = "Отбележи дните със записки!"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'labelweek
        '
        Me.labelweek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.labelweek.Location = New System.Drawing.Point(165, 222)
        Me.labelweek.Name = "labelweek"
        Me.labelweek.Size = New System.Drawing.Size(109, 18)
        Me.labelweek.TabIndex = 85
        Me.labelweek.Text = "--"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label42.Location = New System.Drawing.Point(75, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 13)
        Me.Label42.TabIndex = 55
        Me.Label42.Text = "П"
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L1.Location = New System.Drawing.Point(66, 34)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(34, 24)
        Me.L1.TabIndex = 6
        Me.L1.Text = "0"
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "365 / 366"
        '
        'L2
        '
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2.Location = New System.Drawing.Point(104, 34)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(34, 24)
        Me.L2.TabIndex = 7
        Me.L2.Text = "0"
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 269)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "1"
        '
        'L3
        '
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3.Location = New System.Drawing.Point(142, 34)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(34, 24)
        Me.L3.TabIndex = 20
        Me.L3.Text = "0"
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L4
        '
        Me.L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L4.Location = New System.Drawing.Point(180, 34)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(34, 24)
        Me.L4.TabIndex = 21
        Me.L4.Text = "0"
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Aquamarine
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 269)
        Me.ProgressBar1.Maximum = 366
        Me.ProgressBar1.Minimum = 1
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(280, 18)
        Me.ProgressBar1.TabIndex = 79
        Me.ProgressBar1.Value = 1
        '
        'L5
        '
        Me.L5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L5.Location = New System.Drawing.Point(219, 34)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(34, 24)
        Me.L5.TabIndex = 22
        Me.L5.Text = "0"
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Den_Ot_Godina
        '
        Me.Den_Ot_Godina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Den_Ot_Godina.Location = New System.Drawing.Point(22, 222)
        Me.Den_Ot_Godina.Name = "Den_Ot_Godina"
        Me.Den_Ot_Godina.Size = New System.Drawing.Size(149, 18)
        Me.Den_Ot_Godina.TabIndex = 78
        Me.Den_Ot_Godina.Text = "0"
        '
        'Godin
        '
        Me.Godin.Location = New System.Drawing.Point(25, 243)
        Me.Godin.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.Godin.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.Godin.Name = "Godin"
        Me.Godin.Size = New System.Drawing.Size(120, 20)
        Me.Godin.TabIndex = 75
        Me.Godin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Godin.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Mes
        '
        Me.Mes.BackColor = System.Drawing.SystemColors.Menu
        Me.Mes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Mes.FormattingEnabled = True
        Me.Mes.Location = New System.Drawing.Point(154, 243)
        Me.Mes.MaxDropDownItems = 12
        Me.Mes.Name = "Mes"
        Me.Mes.Size = New System.Drawing.Size(120, 21)
        Me.Mes.TabIndex = 74
        '
        'L6
        '
        Me.L6.BackColor = System.Drawing.Color.Tomato
        Me.L6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L6.Location = New System.Drawing.Point(258, 34)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(34, 24)
        Me.L6.TabIndex = 23
        Me.L6.Text = "0"
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(280, 243)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 20)
        Me.Button2.TabIndex = 72
        Me.Button2.Text = "Днес"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'L7
        '
        Me.L7.BackColor = System.Drawing.Color.Tomato
        Me.L7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L7.Location = New System.Drawing.Point(297, 34)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(34, 24)
        Me.L7.TabIndex = 24
        Me.L7.Text = "0"
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L8
        '
        Me.L8.BackColor = System.Drawing.Color.Transparent
        Me.L8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L8.Location = New System.Drawing.Point(66, 62)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(34, 24)
        Me.L8.TabIndex = 25
        Me.L8.Text = "0"
        Me.L8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L9
        '
        Me.L9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L9.Location = New System.Drawing.Point(104, 62)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(34, 24)
        Me.L9.TabIndex = 26
        Me.L9.Text = "0"
        Me.L9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L10
        '
        Me.L10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L10.Location = New System.Drawing.Point(142, 62)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(34, 24)
        Me.L10.TabIndex = 27
        Me.L10.Text = "0"
        Me.L10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L11
        '
        Me.L11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L11.Location = New System.Drawing.Point(180, 62)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(34, 24)
        Me.L11.TabIndex = 28
        Me.L11.Text = "0"
        Me.L11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L38
        '
        Me.L38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L38.Location = New System.Drawing.Point(142, 174)
        Me.L38.Name = "L38"
        Me.L38.Size = New System.Drawing.Size(34, 24)
        Me.L38.TabIndex = 66
        Me.L38.Text = "0"
        Me.L38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L12
        '
        Me.L12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L12.Location = New System.Drawing.Point(219, 62)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(34, 24)
        Me.L12.TabIndex = 29
        Me.L12.Text = "0"
        Me.L12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L37
        '
        Me.L37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L37.Location = New System.Drawing.Point(104, 174)
        Me.L37.Name = "L37"
        Me.L37.Size = New System.Drawing.Size(34, 24)
        Me.L37.TabIndex = 65
        Me.L37.Text = "0"
        Me.L37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L13
        '
        Me.L13.BackColor = System.Drawing.Color.Tomato
        Me.L13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L13.Location = New System.Drawing.Point(258, 62)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(34, 24)
        Me.L13.TabIndex = 30
        Me.L13.Text = "0"
        Me.L13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L36
        '
        Me.L36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L36.Location = New System.Drawing.Point(66, 174)
        Me.L36.Name = "L36"
        Me.L36.Size = New System.Drawing.Size(34, 24)
        Me.L36.TabIndex = 64
        Me.L36.Text = "0"
        Me.L36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L14
        '
        Me.L14.BackColor = System.Drawing.Color.Tomato
        Me.L14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L14.Location = New System.Drawing.Point(297, 62)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(34, 24)
        Me.L14.TabIndex = 31
        Me.L14.Text = "0"
        Me.L14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(304, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 13)
        Me.Label47.TabIndex = 61
        Me.Label47.Text = "Н"
        '
        'L15
        '
        Me.L15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L15.Location = New System.Drawing.Point(66, 90)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(34, 24)
        Me.L15.TabIndex = 32
        Me.L15.Text = "0"
        Me.L15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(268, 10)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 13)
        Me.Label41.TabIndex = 60
        Me.Label41.Text = "С"
        '
        'L16
        '
        Me.L16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L16.Location = New System.Drawing.Point(104, 90)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(34, 24)
        Me.L16.TabIndex = 33
        Me.L16.Text = "0"
        Me.L16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label46.Location = New System.Drawing.Point(228, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 13)
        Me.Label46.TabIndex = 59
        Me.Label46.Text = "П"
        '
        'L17
        '
        Me.L17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L17.Location = New System.Drawing.Point(142, 90)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(34, 24)
        Me.L17.TabIndex = 34
        Me.L17.Text = "0"
        Me.L17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label45.Location = New System.Drawing.Point(188, 10)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 13)
        Me.Label45.TabIndex = 58
        Me.Label45.Text = "Ч"
        '
        'L18
        '
        Me.L18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L18.Location = New System.Drawing.Point(180, 90)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(34, 24)
        Me.L18.TabIndex = 35
        Me.L18.Text = "0"
        Me.L18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.Location = New System.Drawing.Point(152, 10)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(15, 13)
        Me.Label44.TabIndex = 57
        Me.Label44.Text = "С"
        '
        'L19
        '
        Me.L19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L19.Location = New System.Drawing.Point(219, 90)
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(34, 24)
        Me.L19.TabIndex = 36
        Me.L19.Text = "0"
        Me.L19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label43.Location = New System.Drawing.Point(114, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(15, 13)
        Me.Label43.TabIndex = 56
        Me.Label43.Text = "В"
        '
        'L20
        '
        Me.L20.BackColor = System.Drawing.Color.Tomato
        Me.L20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L20.Location = New System.Drawing.Point(258, 90)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(34, 24)
        Me.L20.TabIndex = 37
        Me.L20.Text = "0"
        Me.L20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L21
        '
        Me.L21.BackColor = System.Drawing.Color.Tomato
        Me.L21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L21.Location = New System.Drawing.Point(297, 90)
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(34, 24)
        Me.L21.TabIndex = 38
        Me.L21.Text = "0"
        Me.L21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L35
        '
        Me.L35.BackColor = System.Drawing.Color.Tomato
        Me.L35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L35.Location = New System.Drawing.Point(297, 146)
        Me.L35.Name = "L35"
        Me.L35.Size = New System.Drawing.Size(34, 24)
        Me.L35.TabIndex = 52
        Me.L35.Text = "0"
        Me.L35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L22
        '
        Me.L22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L22.Location = New System.Drawing.Point(66, 118)
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(34, 24)
        Me.L22.TabIndex = 39
        Me.L22.Text = "0"
        Me.L22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L34
        '
        Me.L34.BackColor = System.Drawing.Color.Tomato
        Me.L34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L34.Location = New System.Drawing.Point(258, 146)
        Me.L34.Name = "L34"
        Me.L34.Size = New System.Drawing.Size(34, 24)
        Me.L34.TabIndex = 51
        Me.L34.Text = "0"
        Me.L34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L23
        '
        Me.L23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L23.Location = New System.Drawing.Point(104, 118)
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(34, 24)
        Me.L23.TabIndex = 40
        Me.L23.Text = "0"
        Me.L23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L33
        '
        Me.L33.BackColor = System.Drawing.Color.Transparent
        Me.L33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L33.Location = New System.Drawing.Point(219, 146)
        Me.L33.Name = "L33"
        Me.L33.Size = New System.Drawing.Size(34, 24)
        Me.L33.TabIndex = 50
        Me.L33.Text = "0"
        Me.L33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L24
        '
        Me.L24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L24.Location = New System.Drawing.Point(142, 118)
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(34, 24)
        Me.L24.TabIndex = 41
        Me.L24.Text = "0"
        Me.L24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L32
        '
        Me.L32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L32.Location = New System.Drawing.Point(180, 146)
        Me.L32.Name = "L32"
        Me.L32.Size = New System.Drawing.Size(34, 24)
        Me.L32.TabIndex = 49
        Me.L32.Text = "0"
        Me.L32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L25
        '
        Me.L25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L25.Location = New System.Drawing.Point(180, 118)
        Me.L25.Name = "L25"
        Me.L25.Size = New System.Drawing.Size(34, 24)
        Me.L25.TabIndex = 42
        Me.L25.Text = "0"
        Me.L25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L31
        '
        Me.L31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L31.Location = New System.Drawing.Point(142, 146)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(34, 24)
        Me.L31.TabIndex = 48
        Me.L31.Text = "0"
        Me.L31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L26
        '
        Me.L26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L26.Location = New System.Drawing.Point(219, 118)
        Me.L26.Name = "L26"
        Me.L26.Size = New System.Drawing.Size(34, 24)
        Me.L26.TabIndex = 43
        Me.L26.Text = "0"
        Me.L26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L30
        '
        Me.L30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L30.Location = New System.Drawing.Point(104, 146)
        Me.L30.Name = "L30"
        Me.L30.Size = New System.Drawing.Size(34, 24)
        Me.L30.TabIndex = 47
        Me.L30.Text = "0"
        Me.L30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L27
        '
        Me.L27.BackColor = System.Drawing.Color.Tomato
        Me.L27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L27.Location = New System.Drawing.Point(258, 118)
        Me.L27.Name = "L27"
        Me.L27.Size = New System.Drawing.Size(34, 24)
        Me.L27.TabIndex = 44
        Me.L27.Text = "0"
        Me.L27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L29
        '
        Me.L29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L29.Location = New System.Drawing.Point(66, 146)
        Me.L29.Name = "L29"
        Me.L29.Size = New System.Drawing.Size(34, 24)
        Me.L29.TabIndex = 46
        Me.L29.Text = "0"
        Me.L29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L28
        '
        Me.L28.BackColor = System.Drawing.Color.Tomato
        Me.L28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L28.Location = New System.Drawing.Point(297, 118)
        Me.L28.Name = "L28"
        Me.L28.Size = New System.Drawing.Size(34, 24)
        Me.L28.TabIndex = 45
        Me.L28.Text = "0"
        Me.L28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(381, 328)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(373, 302)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "Часовник"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KalendarToolStripMenuItemToolStripMenuItem, Me.MnuThemesToolStripMenuItemToolStripMenuItem, Me.OtherToolStripMenuItemToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(403, 24)
        Me.MenuStrip1.TabIndex = 81
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KalendarToolStripMenuItemToolStripMenuItem
        '
        Me.KalendarToolStripMenuItemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToDayToolStripMenuItemToolStripMenuItem, Me.MesecToolStripMenuItemToolStripMenuItem, Me.GodinaToolStripMenuItemToolStripMenuItem, Me.DeyofYearToolStripMenuItemToolStripMenuItem, Me.PraznicibgToolStripMenuItemToolStripMenuItem, Me.ToolStripSeparator3, Me.AboutToolStripMenuItemToolStripMenuItem, Me.ToolStripSeparator4, Me.HideToolStripMenuItem1ToolStripMenuItem})
        Me.KalendarToolStripMenuItemToolStripMenuItem.Name = "KalendarToolStripMenuItemToolStripMenuItem"
        Me.KalendarToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.KalendarToolStripMenuItemToolStripMenuItem.Text = "Календар"
        '
        'ToDayToolStripMenuItemToolStripMenuItem
        '
        Me.ToDayToolStripMenuItemToolStripMenuItem.Name = "ToDayToolStripMenuItemToolStripMenuItem"
        Me.ToDayToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ToDayToolStripMenuItemToolStripMenuItem.Text = "Днес"
        '
        'MesecToolStripMenuItemToolStripMenuItem
        '
        Me.MesecToolStripMenuItemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JanToolStripMenuItemToolStripMenuItem, Me.FebToolStripMenuItemToolStripMenuItem, Me.MarToolStripMenuItemToolStripMenuItem, Me.AprToolStripMenuItemToolStripMenuItem, Me.MayToolStripMenuItemToolStripMenuItem, Me.JunToolStripMenuItemToolStripMenuItem, Me.JulToolStripMenuItemToolStripMenuItem, Me.AugToolStripMenuItemToolStripMenuItem, Me.SepToolStripMenuItemToolStripMenuItem, Me.OctToolStripMenuItemToolStripMenuItem, Me.NovToolStripMenuItemToolStripMenuItem, Me.DecToolStripMenuItemToolStripMenuItem})
        Me.MesecToolStripMenuItemToolStripMenuItem.Name = "MesecToolStripMenuItemToolStripMenuItem"
        Me.MesecToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.MesecToolStripMenuItemToolStripMenuItem.Text = "Месец..."
        '
        'JanToolStripMenuItemToolStripMenuItem
        '
        Me.JanToolStripMenuItemToolStripMenuItem.Name = "JanToolStripMenuItemToolStripMenuItem"
        Me.JanToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JanToolStripMenuItemToolStripMenuItem.Text = "Януари"
        '
        'FebToolStripMenuItemToolStripMenuItem
        '
        Me.FebToolStripMenuItemToolStripMenuItem.Name = "FebToolStripMenuItemToolStripMenuItem"
        Me.FebToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.FebToolStripMenuItemToolStripMenuItem.Text = "Февруари"
        '
        'MarToolStripMenuItemToolStripMenuItem
        '
        Me.MarToolStripMenuItemToolStripMenuItem.Name = "MarToolStripMenuItemToolStripMenuItem"
        Me.MarToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MarToolStripMenuItemToolStripMenuItem.Text = "Март"
        '
        'AprToolStripMenuItemToolStripMenuItem
        '
        Me.AprToolStripMenuItemToolStripMenuItem.Name = "AprToolStripMenuItemToolStripMenuItem"
        Me.AprToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AprToolStripMenuItemToolStripMenuItem.Text = "Април"
        '
        'MayToolStripMenuItemToolStripMenuItem
        '
        Me.MayToolStripMenuItemToolStripMenuItem.Name = "MayToolStripMenuItemToolStripMenuItem"
        Me.MayToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MayToolStripMenuItemToolStripMenuItem.Text = "Май"
        '
        'JunToolStripMenuItemToolStripMenuItem
        '
        Me.JunToolStripMenuItemToolStripMenuItem.Name = "JunToolStripMenuItemToolStripMenuItem"
        Me.JunToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JunToolStripMenuItemToolStripMenuItem.Text = "Юни"
        '
        'JulToolStripMenuItemToolStripMenuItem
        '
        Me.JulToolStripMenuItemToolStripMenuItem.Name = "JulToolStripMenuItemToolStripMenuItem"
        Me.JulToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.JulToolStripMenuItemToolStripMenuItem.Text = "Юли"
        '
        'AugToolStripMenuItemToolStripMenuItem
        '
        Me.AugToolStripMenuItemToolStripMenuItem.Name = "AugToolStripMenuItemToolStripMenuItem"
        Me.AugToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AugToolStripMenuItemToolStripMenuItem.Text = "Август"
        '
        'SepToolStripMenuItemToolStripMenuItem
        '
        Me.SepToolStripMenuItemToolStripMenuItem.Name = "SepToolStripMenuItemToolStripMenuItem"
        Me.SepToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SepToolStripMenuItemToolStripMenuItem.Text = "Септември"
        '
        'OctToolStripMenuItemToolStripMenuItem
        '
        Me.OctToolStripMenuItemToolStripMenuItem.Name = "OctToolStripMenuItemToolStripMenuItem"
        Me.OctToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.OctToolStripMenuItemToolStripMenuItem.Text = "Октомври"
        '
        'NovToolStripMenuItemToolStripMenuItem
        '
        Me.NovToolStripMenuItemToolStripMenuItem.Name = "NovToolStripMenuItemToolStripMenuItem"
        Me.NovToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.NovToolStripMenuItemToolStripMenuItem.Text = "Ноември"
        '
        'DecToolStripMenuItemToolStripMenuItem
        '
        Me.DecToolStripMenuItemToolStripMenuItem.Name = "DecToolStripMenuItemToolStripMenuItem"
        Me.DecToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DecToolStripMenuItemToolStripMenuItem.Text = "Декември"
        '
        'GodinaToolStripMenuItemToolStripMenuItem
        '
        Me.GodinaToolStripMenuItemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2ToolStripMenuItem, Me.ToolStripMenuItem3ToolStripMenuItem, Me.ToolStripMenuItem4ToolStripMenuItem, Me.ToolStripMenuItem5ToolStripMenuItem, Me.ToolStripMenuItem6ToolStripMenuItem, Me.ToolStripMenuItem7ToolStripMenuItem, Me.ToolStripMenuItem8ToolStripMenuItem, Me.ToolStripMenuItem9ToolStripMenuItem, Me.ToolStripMenuItem10ToolStripMenuItem, Me.ToolStripMenuItem11ToolStripMenuItem, Me.ToolStripMenuItem12ToolStripMenuItem, Me.ToolStripMenuItem13ToolStripMenuItem, Me.ToolStripMenuItem18ToolStripMenuItem})
        Me.GodinaToolStripMenuItemToolStripMenuItem.Name = "GodinaToolStripMenuItemToolStripMenuItem"
        Me.GodinaToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GodinaToolStripMenuItemToolStripMenuItem.Text = "Година..."
        '
        'ToolStripMenuItem2ToolStripMenuItem
        '
        Me.ToolStripMenuItem2ToolStripMenuItem.Name = "ToolStripMenuItem2ToolStripMenuItem"
        Me.ToolStripMenuItem2ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem2ToolStripMenuItem.Text = "2099"
        '
        'ToolStripMenuItem3ToolStripMenuItem
        '
        Me.ToolStripMenuItem3ToolStripMenuItem.Name = "ToolStripMenuItem3ToolStripMenuItem"
        Me.ToolStripMenuItem3ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem3ToolStripMenuItem.Text = "2090"
        '
        'ToolStripMenuItem4ToolStripMenuItem
        '
        Me.ToolStripMenuItem4ToolStripMenuItem.Name = "ToolStripMenuItem4ToolStripMenuItem"
        Me.ToolStripMenuItem4ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem4ToolStripMenuItem.Text = "2080"
        '
        'ToolStripMenuItem5ToolStripMenuItem
        '
        Me.ToolStripMenuItem5ToolStripMenuItem.Name = "ToolStripMenuItem5ToolStripMenuItem"
        Me.ToolStripMenuItem5ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem5ToolStripMenuItem.Text = "2070"
        '
        'ToolStripMenuItem6ToolStripMenuItem
        '
        Me.ToolStripMenuItem6ToolStripMenuItem.Name = "ToolStripMenuItem6ToolStripMenuItem"
        Me.ToolStripMenuItem6ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem6ToolStripMenuItem.Text = "2060"
        '
        'ToolStripMenuItem7ToolStripMenuItem
        '
        Me.ToolStripMenuItem7ToolStripMenuItem.Name = "ToolStripMenuItem7ToolStripMenuItem"
        Me.ToolStripMenuItem7ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem7ToolStripMenuItem.Text = "2050"
        '
        'ToolStripMenuItem8ToolStripMenuItem
        '
        Me.ToolStripMenuItem8ToolStripMenuItem.Name = "ToolStripMenuItem8ToolStripMenuItem"
        Me.ToolStripMenuItem8ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem8ToolStripMenuItem.Text = "2040"
        '
        'ToolStripMenuItem9ToolStripMenuItem
        '
        Me.ToolStripMenuItem9ToolStripMenuItem.Name = "ToolStripMenuItem9ToolStripMenuItem"
        Me.ToolStripMenuItem9ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem9ToolStripMenuItem.Text = "2030"
        '
        'ToolStripMenuItem10ToolStripMenuItem
        '
        Me.ToolStripMenuItem10ToolStripMenuItem.Name = "ToolStripMenuItem10ToolStripMenuItem"
        Me.ToolStripMenuItem10ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem10ToolStripMenuItem.Text = "2020"
        '
        'ToolStripMenuItem11ToolStripMenuItem
        '
        Me.ToolStripMenuItem11ToolStripMenuItem.Name = "ToolStripMenuItem11ToolStripMenuItem"
        Me.ToolStripMenuItem11ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem11ToolStripMenuItem.Text = "2010"
        '
        'ToolStripMenuItem12ToolStripMenuItem
        '
        Me.ToolStripMenuItem12ToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripMenuItem12ToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem12ToolStripMenuItem.Name = "ToolStripMenuItem12ToolStripMenuItem"
        Me.ToolStripMenuItem12ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem12ToolStripMenuItem.Text = "2000"
        '
        'ToolStripMenuItem13ToolStripMenuItem
        '
        Me.ToolStripMenuItem13ToolStripMenuItem.Name = "ToolStripMenuItem13ToolStripMenuItem"
        Me.ToolStripMenuItem13ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem13ToolStripMenuItem.Text = "1999"
        '
        'ToolStripMenuItem18ToolStripMenuItem
        '
        Me.ToolStripMenuItem18ToolStripMenuItem.Name = "ToolStripMenuItem18ToolStripMenuItem"
        Me.ToolStripMenuItem18ToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem18ToolStripMenuItem.Text = "1900"
        '
        'DeyofYearToolStripMenuItemToolStripMenuItem
        '
        Me.DeyofYearToolStripMenuItemToolStripMenuItem.Name = "DeyofYearToolStripMenuItemToolStripMenuItem"
        Me.DeyofYearToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DeyofYearToolStripMenuItemToolStripMenuItem.Text = "Ден от годината"
        '
        'PraznicibgToolStripMenuItemToolStripMenuItem
        '
        Me.PraznicibgToolStripMenuItemToolStripMenuItem.Name = "PraznicibgToolStripMenuItemToolStripMenuItem"
        Me.PraznicibgToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PraznicibgToolStripMenuItemToolStripMenuItem.Text = "Празници"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'AboutToolStripMenuItemToolStripMenuItem
        '
        Me.AboutToolStripMenuItemToolStripMenuItem.Name = "AboutToolStripMenuItemToolStripMenuItem"
        Me.AboutToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AboutToolStripMenuItemToolStripMenuItem.Text = "За автора"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(159, 6)
        '
        'HideToolStripMenuItem1ToolStripMenuItem
        '
        Me.HideToolStripMenuItem1ToolStripMenuItem.Name = "HideToolStripMenuItem1ToolStripMenuItem"
        Me.HideToolStripMenuItem1ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HideToolStripMenuItem1ToolStripMenuItem.Text = "Скрий"
        '
        'MnuThemesToolStripMenuItemToolStripMenuItem
        '
        Me.MnuThemesToolStripMenuItemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStandartTopicToolStripMenuItemToolStripMenuItem, Me.MnuTopic1ToolStripMenuItemToolStripMenuItem, Me.MnuTopic2ToolStripMenuItemToolStripMenuItem})
        Me.MnuThemesToolStripMenuItemToolStripMenuItem.Name = "MnuThemesToolStripMenuItemToolStripMenuItem"
        Me.MnuThemesToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.MnuThemesToolStripMenuItemToolStripMenuItem.Text = "Изглед"
        '
        'MnuStandartTopicToolStripMenuItemToolStripMenuItem
        '
        Me.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Name = "MnuStandartTopicToolStripMenuItemToolStripMenuItem"
        Me.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Text = "Стандартен"
        '
        'MnuTopic1ToolStripMenuItemToolStripMenuItem
        '
        Me.MnuTopic1ToolStripMenuItemToolStripMenuItem.Name = "MnuTopic1ToolStripMenuItemToolStripMenuItem"
        Me.MnuTopic1ToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuTopic1ToolStripMenuItemToolStripMenuItem.Text = "Тема 1"
        '
        'MnuTopic2ToolStripMenuItemToolStripMenuItem
        '
        Me.MnuTopic2ToolStripMenuItemToolStripMenuItem.Name = "MnuTopic2ToolStripMenuItemToolStripMenuItem"
        Me.MnuTopic2ToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuTopic2ToolStripMenuItemToolStripMenuItem.Text = "Тема 2"
        '
        'OtherToolStripMenuItemToolStripMenuItem
        '
        Me.OtherToolStripMenuItemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimerToolStripMenuItemToolStripMenuItem, Me.MnuScreenSaverToolStripMenuItem})
        Me.OtherToolStripMenuItemToolStripMenuItem.Name = "OtherToolStripMenuItemToolStripMenuItem"
        Me.OtherToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.OtherToolStripMenuItemToolStripMenuItem.Text = "Други"
        '
        'TimerToolStripMenuItemToolStripMenuItem
        '
        Me.TimerToolStripMenuItemToolStripMenuItem.Name = "TimerToolStripMenuItemToolStripMenuItem"
        Me.TimerToolStripMenuItemToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TimerToolStripMenuItemToolStripMenuItem.Text = "Таймер"
        '
        'MnuScreenSaverToolStripMenuItem
        '
        Me.MnuScreenSaverToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSFullToolStripMenuItem, Me.MnuSTranspToolStripMenuItem})
        Me.MnuScreenSaverToolStripMenuItem.Name = "MnuScreenSaverToolStripMenuItem"
        Me.MnuScreenSaverToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MnuScreenSaverToolStripMenuItem.Text = "Скрийнсейвър - Часовник"
        '
        'MnuSFullToolStripMenuItem
        '
        Me.MnuSFullToolStripMenuItem.Name = "MnuSFullToolStripMenuItem"
        Me.MnuSFullToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MnuSFullToolStripMenuItem.Text = "Покажи с фон"
        '
        'MnuSTranspToolStripMenuItem
        '
        Me.MnuSTranspToolStripMenuItem.Name = "MnuSTranspToolStripMenuItem"
        Me.MnuSTranspToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MnuSTranspToolStripMenuItem.Text = "Прозрачно"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 397)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(403, 22)
        Me.StatusStrip1.TabIndex = 82
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "--:--:--"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel2.Text = "----"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel3.Text = "Таймер спрян!"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFullToolStripMenuItem, Me.MnuTranspToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 48)
        '
        'MnuFullToolStripMenuItem
        '
        Me.MnuFullToolStripMenuItem.Name = "MnuFullToolStripMenuItem"
        Me.MnuFullToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MnuFullToolStripMenuItem.Text = "Покажи с фон"
        '
        'MnuTranspToolStripMenuItem
        '
        Me.MnuTranspToolStripMenuItem.Name = "MnuTranspToolStripMenuItem"
        Me.MnuTranspToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MnuTranspToolStripMenuItem.Text = "Прозрачно"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(403, 419)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Календар"
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Godin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

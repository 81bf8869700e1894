Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Programmer_GPRS_DalsaTia))
        Me.Button_Read_Setttings = New System.Windows.Forms.Button()
        Me.Label_DI1_Active_State = New System.Windows.Forms.Label()
        Me.ComboBox_DI1_Active_State = New System.Windows.Forms.ComboBox()
        Me.Button_Write_Settings_whit_Password = New System.Windows.Forms.Button()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LastWrittenSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransmitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.WriteSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteSettingsWhitPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.Button_Write_Settings = New System.Windows.Forms.Button()
        Me.GroupBox_DI1_Settings = New System.Windows.Forms.GroupBox()
        Me.ComboBox_DI1_Type = New System.Windows.Forms.ComboBox()
        Me.TextBox_DI1_Type = New System.Windows.Forms.TextBox()
        Me.TextBox_DI1_Partition = New System.Windows.Forms.TextBox()
        Me.TextBox_DI1_Zone = New System.Windows.Forms.TextBox()
        Me.Label_DI1_Zone = New System.Windows.Forms.Label()
        Me.Label_DI1_Partition = New System.Windows.Forms.Label()
        Me.Label_DI1_Type = New System.Windows.Forms.Label()
        Me.CheckBox_DI1_SMS = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerSerialPort = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_Status = New System.Windows.Forms.GroupBox()
        Me.TextBox_GPRSStatus = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip_GPRS_Status = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox_Signal = New System.Windows.Forms.RichTextBox()
        Me.Label_Msg5 = New System.Windows.Forms.Label()
        Me.Label_Msg4 = New System.Windows.Forms.Label()
        Me.Label_Msg3 = New System.Windows.Forms.Label()
        Me.Label_Msg2 = New System.Windows.Forms.Label()
        Me.Label_LastMsg = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_Signal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_Operator = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox_General_Settings = New System.Windows.Forms.GroupBox()
        Me.TextBox_Account_Number_m = New System.Windows.Forms.TextBox()
        Me.Label_Account_Number_m = New System.Windows.Forms.Label()
        Me.ComboBox_System_m = New System.Windows.Forms.ComboBox()
        Me.Label_System_m = New System.Windows.Forms.Label()
        Me.ComboBox_Protocol_m = New System.Windows.Forms.ComboBox()
        Me.Label_Protocol_m = New System.Windows.Forms.Label()
        Me.GroupBox_Server1_Settings = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Server1_Enable = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton_Server1_IP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Server1_Domain = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton_Server1_Backup_IP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Server1_Backup_Domain = New System.Windows.Forms.RadioButton()
        Me.TextBox_Server1_Backup_Port = New System.Windows.Forms.TextBox()
        Me.TextBox_Server1_Backup_Domain = New System.Windows.Forms.TextBox()
        Me.TextBox_Server1_Backup_IP = New System.Windows.Forms.TextBox()
        Me.Label_Server1_Backup_Port = New System.Windows.Forms.Label()
        Me.CheckBox_Server1_Backup_Enable = New System.Windows.Forms.CheckBox()
        Me.TextBox_Server1_Test_Period = New System.Windows.Forms.TextBox()
        Me.ComboBox_Server1_Test_Period_Qualifier = New System.Windows.Forms.ComboBox()
        Me.Label_Server1_Test_Period = New System.Windows.Forms.Label()
        Me.TextBox_Server1_Port = New System.Windows.Forms.TextBox()
        Me.TextBox_Server1_Domain = New System.Windows.Forms.TextBox()
        Me.TextBox_Server1_IP = New System.Windows.Forms.TextBox()
        Me.Label_Server1_Port = New System.Windows.Forms.Label()
        Me.GroupBox_Server2_Settings = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Server2_Enable = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton_Server2_IP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Server2_Domain = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton_Server2_Backup_IP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Server2_Backup_Domain = New System.Windows.Forms.RadioButton()
        Me.TextBox_Server2_Backup_Port = New System.Windows.Forms.TextBox()
        Me.TextBox_Server2_Backup_Domain = New System.Windows.Forms.TextBox()
        Me.TextBox_Server2_Backup_IP = New System.Windows.Forms.TextBox()
        Me.Label_Server2_Backup_Port = New System.Windows.Forms.Label()
        Me.CheckBox_Server2_Backup_Enable = New System.Windows.Forms.CheckBox()
        Me.TextBox_Server2_Test_Period = New System.Windows.Forms.TextBox()
        Me.ComboBox_Server2_Test_Period_Qualifier = New System.Windows.Forms.ComboBox()
        Me.Label_Server2_Test_Period = New System.Windows.Forms.Label()
        Me.TextBox_Server2_Port = New System.Windows.Forms.TextBox()
        Me.TextBox_Server2_Domain = New System.Windows.Forms.TextBox()
        Me.TextBox_Server2_IP = New System.Windows.Forms.TextBox()
        Me.Label_Server2_Port = New System.Windows.Forms.Label()
        Me.GroupBox_GPRS_Settings = New System.Windows.Forms.GroupBox()
        Me.TextBox_GPRS_APN_Password = New System.Windows.Forms.TextBox()
        Me.TextBox_GPRS_APN_Username = New System.Windows.Forms.TextBox()
        Me.Label_GPRS_APN_Password = New System.Windows.Forms.Label()
        Me.Label_GPRS_APN_Username = New System.Windows.Forms.Label()
        Me.TextBox_GPRS_APN = New System.Windows.Forms.TextBox()
        Me.TextBox_GPRS_PUK = New System.Windows.Forms.TextBox()
        Me.TextBox_GPRS_PIN = New System.Windows.Forms.TextBox()
        Me.Label_GPRS_APN = New System.Windows.Forms.Label()
        Me.Label_GPRS_PUK = New System.Windows.Forms.Label()
        Me.Label_GPRS_PIN = New System.Windows.Forms.Label()
        Me.GroupBox_SMS_Settings = New System.Windows.Forms.GroupBox()
        Me.CheckBox_SMS_Restore_Report = New System.Windows.Forms.CheckBox()
        Me.TextBox_SMS_Num5 = New System.Windows.Forms.TextBox()
        Me.TextBox_SMS_Num4 = New System.Windows.Forms.TextBox()
        Me.Label_SMS_Num5 = New System.Windows.Forms.Label()
        Me.Label_SMS_Num4 = New System.Windows.Forms.Label()
        Me.TextBox_SMS_Num3 = New System.Windows.Forms.TextBox()
        Me.TextBox_SMS_Num2 = New System.Windows.Forms.TextBox()
        Me.TextBox_SMS_Num1 = New System.Windows.Forms.TextBox()
        Me.Label_SMS_Num3 = New System.Windows.Forms.Label()
        Me.Label_SMS_Num2 = New System.Windows.Forms.Label()
        Me.Label_SMS_Num1 = New System.Windows.Forms.Label()
        Me.ComboBox_SMS_Type = New System.Windows.Forms.ComboBox()
        Me.Label_SMS_Type = New System.Windows.Forms.Label()
        Me.CheckBox_SMS_Reset = New System.Windows.Forms.CheckBox()
        Me.GroupBox_DI2_Settings = New System.Windows.Forms.GroupBox()
        Me.ComboBox_DI2_Type = New System.Windows.Forms.ComboBox()
        Me.TextBox_DI2_Type = New System.Windows.Forms.TextBox()
        Me.TextBox_DI2_Partition = New System.Windows.Forms.TextBox()
        Me.TextBox_DI2_Zone = New System.Windows.Forms.TextBox()
        Me.Label_DI2_Zone = New System.Windows.Forms.Label()
        Me.Label_DI2_Partition = New System.Windows.Forms.Label()
        Me.Label_DI2_Type = New System.Windows.Forms.Label()
        Me.CheckBox_DI2_SMS = New System.Windows.Forms.CheckBox()
        Me.Label_DI2_Active_State = New System.Windows.Forms.Label()
        Me.ComboBox_DI2_Active_State = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox_DI3_Settings = New System.Windows.Forms.GroupBox()
        Me.ComboBox_DI3_Type = New System.Windows.Forms.ComboBox()
        Me.TextBox_DI3_Type = New System.Windows.Forms.TextBox()
        Me.TextBox_DI3_Partition = New System.Windows.Forms.TextBox()
        Me.TextBox_DI3_Zone = New System.Windows.Forms.TextBox()
        Me.Label_DI3_Zone = New System.Windows.Forms.Label()
        Me.Label_DI3_Partition = New System.Windows.Forms.Label()
        Me.Label_DI3_Type = New System.Windows.Forms.Label()
        Me.CheckBox_DI3_SMS = New System.Windows.Forms.CheckBox()
        Me.Label_DI3_Active_State = New System.Windows.Forms.Label()
        Me.ComboBox_DI3_Active_State = New System.Windows.Forms.ComboBox()
        Me.GroupBox_DI4_Settings = New System.Windows.Forms.GroupBox()
        Me.ComboBox_DI4_Type = New System.Windows.Forms.ComboBox()
        Me.TextBox_DI4_Type = New System.Windows.Forms.TextBox()
        Me.TextBox_DI4_Partition = New System.Windows.Forms.TextBox()
        Me.TextBox_DI4_Zone = New System.Windows.Forms.TextBox()
        Me.Label_DI4_Zone = New System.Windows.Forms.Label()
        Me.Label_DI4_Partition = New System.Windows.Forms.Label()
        Me.Label_DI4_Type = New System.Windows.Forms.Label()
        Me.CheckBox_DI4_SMS = New System.Windows.Forms.CheckBox()
        Me.Label_DI4_Active_State = New System.Windows.Forms.Label()
        Me.ComboBox_DI4_Active_State = New System.Windows.Forms.ComboBox()
        Me.GroupBox_DI5_Settings = New System.Windows.Forms.GroupBox()
        Me.ComboBox_DI5_Type = New System.Windows.Forms.ComboBox()
        Me.TextBox_DI5_Type = New System.Windows.Forms.TextBox()
        Me.TextBox_DI5_Partition = New System.Windows.Forms.TextBox()
        Me.TextBox_DI5_Zone = New System.Windows.Forms.TextBox()
        Me.Label_DI5_Zone = New System.Windows.Forms.Label()
        Me.Label_DI5_Partition = New System.Windows.Forms.Label()
        Me.Label_DI5_Type = New System.Windows.Forms.Label()
        Me.CheckBox_DI5_SMS = New System.Windows.Forms.CheckBox()
        Me.Label_DI5_Active_State = New System.Windows.Forms.Label()
        Me.ComboBox_DI5_Active_State = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox_DI1_Settings.SuspendLayout()
        Me.GroupBox_Status.SuspendLayout()
        Me.ContextMenuStrip_GPRS_Status.SuspendLayout()
        Me.GroupBox_General_Settings.SuspendLayout()
        Me.GroupBox_Server1_Settings.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox_Server2_Settings.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox_GPRS_Settings.SuspendLayout()
        Me.GroupBox_SMS_Settings.SuspendLayout()
        Me.GroupBox_DI2_Settings.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_DI3_Settings.SuspendLayout()
        Me.GroupBox_DI4_Settings.SuspendLayout()
        Me.GroupBox_DI5_Settings.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Read_Setttings
        '
        Me.Button_Read_Setttings.Location = New System.Drawing.Point(40, 598)
        Me.Button_Read_Setttings.Name = "Button_Read_Setttings"
        Me.Button_Read_Setttings.Size = New System.Drawing.Size(154, 31)
        Me.Button_Read_Setttings.TabIndex = 10
        Me.Button_Read_Setttings.Text = "Read Settings"
        Me.Button_Read_Setttings.UseVisualStyleBackColor = True
        '
        'Label_DI1_Active_State
        '
        Me.Label_DI1_Active_State.AutoSize = True
        Me.Label_DI1_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI1_Active_State.Location = New System.Drawing.Point(6, 22)
        Me.Label_DI1_Active_State.Name = "Label_DI1_Active_State"
        Me.Label_DI1_Active_State.Size = New System.Drawing.Size(65, 13)
        Me.Label_DI1_Active_State.TabIndex = 58
        Me.Label_DI1_Active_State.Text = "Active State"
        '
        'ComboBox_DI1_Active_State
        '
        Me.ComboBox_DI1_Active_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI1_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI1_Active_State.FormattingEnabled = True
        Me.ComboBox_DI1_Active_State.Items.AddRange(New Object() {"N.O.", "N.C.", "Hardware AC", "Not Used"})
        Me.ComboBox_DI1_Active_State.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox_DI1_Active_State.Name = "ComboBox_DI1_Active_State"
        Me.ComboBox_DI1_Active_State.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI1_Active_State.TabIndex = 0
        '
        'Button_Write_Settings_whit_Password
        '
        Me.Button_Write_Settings_whit_Password.Location = New System.Drawing.Point(521, 598)
        Me.Button_Write_Settings_whit_Password.Name = "Button_Write_Settings_whit_Password"
        Me.Button_Write_Settings_whit_Password.Size = New System.Drawing.Size(159, 31)
        Me.Button_Write_Settings_whit_Password.TabIndex = 12
        Me.Button_Write_Settings_whit_Password.Text = "Write Settings with Password"
        Me.Button_Write_Settings_whit_Password.UseVisualStyleBackColor = True
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 23)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.ToolStripSeparator2, Me.LastWrittenSettingsToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 23)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'LastWrittenSettingsToolStripMenuItem
        '
        Me.LastWrittenSettingsToolStripMenuItem.Image = My.Resources.Resources.building_add_icon
        Me.LastWrittenSettingsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastWrittenSettingsToolStripMenuItem.Name = "LastWrittenSettingsToolStripMenuItem"
        Me.LastWrittenSettingsToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.LastWrittenSettingsToolStripMenuItem.Text = "&Last Written Settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(179, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'TransmitterToolStripMenuItem
        '
        Me.TransmitterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadSettingsToolStripMenuItem, Me.ToolStripSeparator4, Me.WriteSettingsToolStripMenuItem, Me.WriteSettingsWhitPasswordToolStripMenuItem, Me.ToolStripSeparator6})
        Me.TransmitterToolStripMenuItem.Name = "TransmitterToolStripMenuItem"
        Me.TransmitterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TransmitterToolStripMenuItem.Size = New System.Drawing.Size(80, 23)
        Me.TransmitterToolStripMenuItem.Text = "&Transmitter"
        '
        'ReadSettingsToolStripMenuItem
        '
        Me.ReadSettingsToolStripMenuItem.Image = My.Resources.Resources.building_go_icon
        Me.ReadSettingsToolStripMenuItem.Name = "ReadSettingsToolStripMenuItem"
        Me.ReadSettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReadSettingsToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ReadSettingsToolStripMenuItem.Text = "&Read Settings"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(264, 6)
        '
        'WriteSettingsToolStripMenuItem
        '
        Me.WriteSettingsToolStripMenuItem.Image = My.Resources.Resources.building_edit_icon
        Me.WriteSettingsToolStripMenuItem.Name = "WriteSettingsToolStripMenuItem"
        Me.WriteSettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WriteSettingsToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.WriteSettingsToolStripMenuItem.Text = "&Write Settings"
        '
        'WriteSettingsWhitPasswordToolStripMenuItem
        '
        Me.WriteSettingsWhitPasswordToolStripMenuItem.Image = My.Resources.Resources.building_key_icon
        Me.WriteSettingsWhitPasswordToolStripMenuItem.Name = "WriteSettingsWhitPasswordToolStripMenuItem"
        Me.WriteSettingsWhitPasswordToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.WriteSettingsWhitPasswordToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.WriteSettingsWhitPasswordToolStripMenuItem.Text = "Write Settings with &Password"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(264, 6)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TransmitterToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(962, 27)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.ReadOnly = True
        Me.ToolStripTextBox1.ShortcutsEnabled = False
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        '
        'Button_Write_Settings
        '
        Me.Button_Write_Settings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Button_Write_Settings.Location = New System.Drawing.Point(281, 598)
        Me.Button_Write_Settings.Name = "Button_Write_Settings"
        Me.Button_Write_Settings.Size = New System.Drawing.Size(155, 31)
        Me.Button_Write_Settings.TabIndex = 11
        Me.Button_Write_Settings.Text = "Write Settings"
        Me.Button_Write_Settings.UseVisualStyleBackColor = True
        '
        'GroupBox_DI1_Settings
        '
        Me.GroupBox_DI1_Settings.Controls.Add(Me.ComboBox_DI1_Type)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.TextBox_DI1_Type)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.TextBox_DI1_Partition)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.TextBox_DI1_Zone)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.Label_DI1_Zone)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.Label_DI1_Partition)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.Label_DI1_Type)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.CheckBox_DI1_SMS)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.Label_DI1_Active_State)
        Me.GroupBox_DI1_Settings.Controls.Add(Me.ComboBox_DI1_Active_State)
        Me.GroupBox_DI1_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox_DI1_Settings.Location = New System.Drawing.Point(231, 33)
        Me.GroupBox_DI1_Settings.Name = "GroupBox_DI1_Settings"
        Me.GroupBox_DI1_Settings.Size = New System.Drawing.Size(255, 105)
        Me.GroupBox_DI1_Settings.TabIndex = 3
        Me.GroupBox_DI1_Settings.TabStop = False
        Me.GroupBox_DI1_Settings.Text = "Digital Input 1 Settings"
        '
        'ComboBox_DI1_Type
        '
        Me.ComboBox_DI1_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI1_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI1_Type.FormattingEnabled = True
        Me.ComboBox_DI1_Type.Items.AddRange(New Object() {"110 - Fire Alarm", "120 - Panic Alarm", "130 - Burglary Alarm", "133 - 24 Hour Alarm", "137 - Tamper Alarm", "140 - General Alarm", "301 - AC Loss", "302 - Low System Battery", "309 - Battery Test Failure", "400 - Open/Close", "401 - Open/Close By User", "xxx - Custom Event Code"})
        Me.ComboBox_DI1_Type.Location = New System.Drawing.Point(98, 47)
        Me.ComboBox_DI1_Type.Name = "ComboBox_DI1_Type"
        Me.ComboBox_DI1_Type.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI1_Type.TabIndex = 1
        '
        'TextBox_DI1_Type
        '
        Me.TextBox_DI1_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI1_Type.Location = New System.Drawing.Point(57, 47)
        Me.TextBox_DI1_Type.MaxLength = 3
        Me.TextBox_DI1_Type.Name = "TextBox_DI1_Type"
        Me.TextBox_DI1_Type.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI1_Type.TabIndex = 2
        '
        'TextBox_DI1_Partition
        '
        Me.TextBox_DI1_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI1_Partition.Location = New System.Drawing.Point(57, 75)
        Me.TextBox_DI1_Partition.MaxLength = 2
        Me.TextBox_DI1_Partition.Name = "TextBox_DI1_Partition"
        Me.TextBox_DI1_Partition.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI1_Partition.TabIndex = 3
        '
        'TextBox_DI1_Zone
        '
        Me.TextBox_DI1_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI1_Zone.Location = New System.Drawing.Point(136, 75)
        Me.TextBox_DI1_Zone.MaxLength = 3
        Me.TextBox_DI1_Zone.Name = "TextBox_DI1_Zone"
        Me.TextBox_DI1_Zone.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI1_Zone.TabIndex = 4
        '
        'Label_DI1_Zone
        '
        Me.Label_DI1_Zone.AutoSize = True
        Me.Label_DI1_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI1_Zone.Location = New System.Drawing.Point(98, 78)
        Me.Label_DI1_Zone.Name = "Label_DI1_Zone"
        Me.Label_DI1_Zone.Size = New System.Drawing.Size(32, 13)
        Me.Label_DI1_Zone.TabIndex = 62
        Me.Label_DI1_Zone.Text = "Zone"
        '
        'Label_DI1_Partition
        '
        Me.Label_DI1_Partition.AutoSize = True
        Me.Label_DI1_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI1_Partition.Location = New System.Drawing.Point(6, 78)
        Me.Label_DI1_Partition.Name = "Label_DI1_Partition"
        Me.Label_DI1_Partition.Size = New System.Drawing.Size(45, 13)
        Me.Label_DI1_Partition.TabIndex = 61
        Me.Label_DI1_Partition.Text = "Partition"
        '
        'Label_DI1_Type
        '
        Me.Label_DI1_Type.AutoSize = True
        Me.Label_DI1_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI1_Type.Location = New System.Drawing.Point(6, 50)
        Me.Label_DI1_Type.Name = "Label_DI1_Type"
        Me.Label_DI1_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_DI1_Type.TabIndex = 60
        Me.Label_DI1_Type.Text = "Type"
        '
        'CheckBox_DI1_SMS
        '
        Me.CheckBox_DI1_SMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_DI1_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_DI1_SMS.Location = New System.Drawing.Point(197, 75)
        Me.CheckBox_DI1_SMS.Name = "CheckBox_DI1_SMS"
        Me.CheckBox_DI1_SMS.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox_DI1_SMS.TabIndex = 5
        Me.CheckBox_DI1_SMS.Text = "SMS"
        Me.CheckBox_DI1_SMS.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'TimerSerialPort
        '
        Me.TimerSerialPort.Interval = 1000
        '
        'GroupBox_Status
        '
        Me.GroupBox_Status.Controls.Add(Me.TextBox_GPRSStatus)
        Me.GroupBox_Status.Controls.Add(Me.RichTextBox_Signal)
        Me.GroupBox_Status.Controls.Add(Me.Label_Msg5)
        Me.GroupBox_Status.Controls.Add(Me.Label_Msg4)
        Me.GroupBox_Status.Controls.Add(Me.Label_Msg3)
        Me.GroupBox_Status.Controls.Add(Me.Label_Msg2)
        Me.GroupBox_Status.Controls.Add(Me.Label_LastMsg)
        Me.GroupBox_Status.Controls.Add(Me.Label7)
        Me.GroupBox_Status.Controls.Add(Me.Label6)
        Me.GroupBox_Status.Controls.Add(Me.Label5)
        Me.GroupBox_Status.Controls.Add(Me.Label4)
        Me.GroupBox_Status.Controls.Add(Me.Label3)
        Me.GroupBox_Status.Controls.Add(Me.Label_Signal)
        Me.GroupBox_Status.Controls.Add(Me.Label2)
        Me.GroupBox_Status.Controls.Add(Me.Label_Operator)
        Me.GroupBox_Status.Controls.Add(Me.Label1)
        Me.GroupBox_Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_Status.Location = New System.Drawing.Point(711, 184)
        Me.GroupBox_Status.Name = "GroupBox_Status"
        Me.GroupBox_Status.Size = New System.Drawing.Size(245, 364)
        Me.GroupBox_Status.TabIndex = 65
        Me.GroupBox_Status.TabStop = False
        Me.GroupBox_Status.Text = "Status"
        '
        'TextBox_GPRSStatus
        '
        Me.TextBox_GPRSStatus.ContextMenuStrip = Me.ContextMenuStrip_GPRS_Status
        Me.TextBox_GPRSStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRSStatus.Location = New System.Drawing.Point(10, 212)
        Me.TextBox_GPRSStatus.Multiline = True
        Me.TextBox_GPRSStatus.Name = "TextBox_GPRSStatus"
        Me.TextBox_GPRSStatus.ReadOnly = True
        Me.TextBox_GPRSStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_GPRSStatus.Size = New System.Drawing.Size(225, 140)
        Me.TextBox_GPRSStatus.TabIndex = 15
        Me.TextBox_GPRSStatus.TabStop = False
        '
        'ContextMenuStrip_GPRS_Status
        '
        Me.ContextMenuStrip_GPRS_Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip_GPRS_Status.Name = "ContextMenuStrip_GPRS_Status"
        Me.ContextMenuStrip_GPRS_Status.Size = New System.Drawing.Size(127, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem1.Text = "Clear Text"
        '
        'RichTextBox_Signal
        '
        Me.RichTextBox_Signal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Signal.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox_Signal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox_Signal.Location = New System.Drawing.Point(68, 43)
        Me.RichTextBox_Signal.Multiline = False
        Me.RichTextBox_Signal.Name = "RichTextBox_Signal"
        Me.RichTextBox_Signal.ReadOnly = True
        Me.RichTextBox_Signal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox_Signal.ShortcutsEnabled = False
        Me.RichTextBox_Signal.Size = New System.Drawing.Size(47, 27)
        Me.RichTextBox_Signal.TabIndex = 14
        Me.RichTextBox_Signal.TabStop = False
        Me.RichTextBox_Signal.Text = "•••••"
        '
        'Label_Msg5
        '
        Me.Label_Msg5.AutoSize = True
        Me.Label_Msg5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Msg5.Location = New System.Drawing.Point(89, 170)
        Me.Label_Msg5.Name = "Label_Msg5"
        Me.Label_Msg5.Size = New System.Drawing.Size(54, 13)
        Me.Label_Msg5.TabIndex = 13
        Me.Label_Msg5.Text = "Loading..."
        '
        'Label_Msg4
        '
        Me.Label_Msg4.AutoSize = True
        Me.Label_Msg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Msg4.Location = New System.Drawing.Point(89, 148)
        Me.Label_Msg4.Name = "Label_Msg4"
        Me.Label_Msg4.Size = New System.Drawing.Size(54, 13)
        Me.Label_Msg4.TabIndex = 12
        Me.Label_Msg4.Text = "Loading..."
        '
        'Label_Msg3
        '
        Me.Label_Msg3.AutoSize = True
        Me.Label_Msg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Msg3.Location = New System.Drawing.Point(89, 126)
        Me.Label_Msg3.Name = "Label_Msg3"
        Me.Label_Msg3.Size = New System.Drawing.Size(54, 13)
        Me.Label_Msg3.TabIndex = 11
        Me.Label_Msg3.Text = "Loading..."
        '
        'Label_Msg2
        '
        Me.Label_Msg2.AutoSize = True
        Me.Label_Msg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Msg2.Location = New System.Drawing.Point(89, 104)
        Me.Label_Msg2.Name = "Label_Msg2"
        Me.Label_Msg2.Size = New System.Drawing.Size(54, 13)
        Me.Label_Msg2.TabIndex = 10
        Me.Label_Msg2.Text = "Loading..."
        '
        'Label_LastMsg
        '
        Me.Label_LastMsg.AutoSize = True
        Me.Label_LastMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_LastMsg.Location = New System.Drawing.Point(89, 82)
        Me.Label_LastMsg.Name = "Label_LastMsg"
        Me.Label_LastMsg.Size = New System.Drawing.Size(54, 13)
        Me.Label_LastMsg.TabIndex = 9
        Me.Label_LastMsg.Text = "Loading..."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Message 5:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Message 4:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Message 3:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Message 2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Last Message:"
        '
        'Label_Signal
        '
        Me.Label_Signal.AutoSize = True
        Me.Label_Signal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Signal.Location = New System.Drawing.Point(117, 46)
        Me.Label_Signal.Name = "Label_Signal"
        Me.Label_Signal.Size = New System.Drawing.Size(54, 13)
        Me.Label_Signal.TabIndex = 3
        Me.Label_Signal.Text = "Loading..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Signal:"
        '
        'Label_Operator
        '
        Me.Label_Operator.AutoSize = True
        Me.Label_Operator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Operator.Location = New System.Drawing.Point(65, 20)
        Me.Label_Operator.Name = "Label_Operator"
        Me.Label_Operator.Size = New System.Drawing.Size(54, 13)
        Me.Label_Operator.TabIndex = 1
        Me.Label_Operator.Text = "Loading..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Operator:"
        '
        'GroupBox_General_Settings
        '
        Me.GroupBox_General_Settings.Controls.Add(Me.TextBox_Account_Number_m)
        Me.GroupBox_General_Settings.Controls.Add(Me.Label_Account_Number_m)
        Me.GroupBox_General_Settings.Controls.Add(Me.ComboBox_System_m)
        Me.GroupBox_General_Settings.Controls.Add(Me.Label_System_m)
        Me.GroupBox_General_Settings.Controls.Add(Me.ComboBox_Protocol_m)
        Me.GroupBox_General_Settings.Controls.Add(Me.Label_Protocol_m)
        Me.GroupBox_General_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox_General_Settings.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox_General_Settings.Name = "GroupBox_General_Settings"
        Me.GroupBox_General_Settings.Size = New System.Drawing.Size(210, 107)
        Me.GroupBox_General_Settings.TabIndex = 0
        Me.GroupBox_General_Settings.TabStop = False
        Me.GroupBox_General_Settings.Text = "General Settings"
        '
        'TextBox_Account_Number_m
        '
        Me.TextBox_Account_Number_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Account_Number_m.Location = New System.Drawing.Point(112, 75)
        Me.TextBox_Account_Number_m.MaxLength = 4
        Me.TextBox_Account_Number_m.Name = "TextBox_Account_Number_m"
        Me.TextBox_Account_Number_m.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Account_Number_m.TabIndex = 2
        '
        'Label_Account_Number_m
        '
        Me.Label_Account_Number_m.AutoSize = True
        Me.Label_Account_Number_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Account_Number_m.Location = New System.Drawing.Point(6, 78)
        Me.Label_Account_Number_m.Name = "Label_Account_Number_m"
        Me.Label_Account_Number_m.Size = New System.Drawing.Size(87, 13)
        Me.Label_Account_Number_m.TabIndex = 4
        Me.Label_Account_Number_m.Text = "Account Number"
        '
        'ComboBox_System_m
        '
        Me.ComboBox_System_m.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_System_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_System_m.FormattingEnabled = True
        Me.ComboBox_System_m.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBox_System_m.Location = New System.Drawing.Point(112, 47)
        Me.ComboBox_System_m.Name = "ComboBox_System_m"
        Me.ComboBox_System_m.Size = New System.Drawing.Size(92, 21)
        Me.ComboBox_System_m.TabIndex = 1
        '
        'Label_System_m
        '
        Me.Label_System_m.AutoSize = True
        Me.Label_System_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_System_m.Location = New System.Drawing.Point(6, 50)
        Me.Label_System_m.Name = "Label_System_m"
        Me.Label_System_m.Size = New System.Drawing.Size(41, 13)
        Me.Label_System_m.TabIndex = 2
        Me.Label_System_m.Text = "System"
        '
        'ComboBox_Protocol_m
        '
        Me.ComboBox_Protocol_m.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Protocol_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_Protocol_m.FormattingEnabled = True
        Me.ComboBox_Protocol_m.Items.AddRange(New Object() {"Ademco Contact ID", "LARS"})
        Me.ComboBox_Protocol_m.Location = New System.Drawing.Point(83, 19)
        Me.ComboBox_Protocol_m.Name = "ComboBox_Protocol_m"
        Me.ComboBox_Protocol_m.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Protocol_m.TabIndex = 0
        '
        'Label_Protocol_m
        '
        Me.Label_Protocol_m.AutoSize = True
        Me.Label_Protocol_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Protocol_m.Location = New System.Drawing.Point(6, 22)
        Me.Label_Protocol_m.Name = "Label_Protocol_m"
        Me.Label_Protocol_m.Size = New System.Drawing.Size(46, 13)
        Me.Label_Protocol_m.TabIndex = 0
        Me.Label_Protocol_m.Text = "Protocol"
        '
        'GroupBox_Server1_Settings
        '
        Me.GroupBox_Server1_Settings.Controls.Add(Me.CheckBox_Server1_Enable)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.Panel2)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.Panel1)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Backup_Port)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Backup_Domain)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Backup_IP)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.Label_Server1_Backup_Port)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.CheckBox_Server1_Backup_Enable)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Test_Period)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.ComboBox_Server1_Test_Period_Qualifier)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.Label_Server1_Test_Period)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Port)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_Domain)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.TextBox_Server1_IP)
        Me.GroupBox_Server1_Settings.Controls.Add(Me.Label_Server1_Port)
        Me.GroupBox_Server1_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_Server1_Settings.Location = New System.Drawing.Point(495, 33)
        Me.GroupBox_Server1_Settings.Name = "GroupBox_Server1_Settings"
        Me.GroupBox_Server1_Settings.Size = New System.Drawing.Size(210, 274)
        Me.GroupBox_Server1_Settings.TabIndex = 8
        Me.GroupBox_Server1_Settings.TabStop = False
        Me.GroupBox_Server1_Settings.Text = "Server 1 Settings"
        '
        'CheckBox_Server1_Enable
        '
        Me.CheckBox_Server1_Enable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Server1_Enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_Server1_Enable.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_Server1_Enable.Name = "CheckBox_Server1_Enable"
        Me.CheckBox_Server1_Enable.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_Server1_Enable.TabIndex = 0
        Me.CheckBox_Server1_Enable.Text = "Enable Server 1"
        Me.CheckBox_Server1_Enable.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton_Server1_IP)
        Me.Panel2.Controls.Add(Me.RadioButton_Server1_Domain)
        Me.Panel2.Location = New System.Drawing.Point(1, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(105, 60)
        Me.Panel2.TabIndex = 0
        '
        'RadioButton_Server1_IP
        '
        Me.RadioButton_Server1_IP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server1_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server1_IP.Location = New System.Drawing.Point(4, 0)
        Me.RadioButton_Server1_IP.Name = "RadioButton_Server1_IP"
        Me.RadioButton_Server1_IP.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server1_IP.TabIndex = 0
        Me.RadioButton_Server1_IP.TabStop = True
        Me.RadioButton_Server1_IP.Text = "IP Address"
        Me.RadioButton_Server1_IP.UseVisualStyleBackColor = True
        '
        'RadioButton_Server1_Domain
        '
        Me.RadioButton_Server1_Domain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server1_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server1_Domain.Location = New System.Drawing.Point(4, 27)
        Me.RadioButton_Server1_Domain.Name = "RadioButton_Server1_Domain"
        Me.RadioButton_Server1_Domain.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server1_Domain.TabIndex = 1
        Me.RadioButton_Server1_Domain.TabStop = True
        Me.RadioButton_Server1_Domain.Text = "Domain Name"
        Me.RadioButton_Server1_Domain.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton_Server1_Backup_IP)
        Me.Panel1.Controls.Add(Me.RadioButton_Server1_Backup_Domain)
        Me.Panel1.Location = New System.Drawing.Point(1, 185)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 60)
        Me.Panel1.TabIndex = 7
        '
        'RadioButton_Server1_Backup_IP
        '
        Me.RadioButton_Server1_Backup_IP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server1_Backup_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server1_Backup_IP.Location = New System.Drawing.Point(4, 0)
        Me.RadioButton_Server1_Backup_IP.Name = "RadioButton_Server1_Backup_IP"
        Me.RadioButton_Server1_Backup_IP.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server1_Backup_IP.TabIndex = 0
        Me.RadioButton_Server1_Backup_IP.TabStop = True
        Me.RadioButton_Server1_Backup_IP.Text = "IP Address"
        Me.RadioButton_Server1_Backup_IP.UseVisualStyleBackColor = True
        '
        'RadioButton_Server1_Backup_Domain
        '
        Me.RadioButton_Server1_Backup_Domain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server1_Backup_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server1_Backup_Domain.Location = New System.Drawing.Point(4, 27)
        Me.RadioButton_Server1_Backup_Domain.Name = "RadioButton_Server1_Backup_Domain"
        Me.RadioButton_Server1_Backup_Domain.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server1_Backup_Domain.TabIndex = 1
        Me.RadioButton_Server1_Backup_Domain.TabStop = True
        Me.RadioButton_Server1_Backup_Domain.Text = "Domain Name"
        Me.RadioButton_Server1_Backup_Domain.UseVisualStyleBackColor = True
        '
        'TextBox_Server1_Backup_Port
        '
        Me.TextBox_Server1_Backup_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Backup_Port.Location = New System.Drawing.Point(112, 243)
        Me.TextBox_Server1_Backup_Port.MaxLength = 5
        Me.TextBox_Server1_Backup_Port.Name = "TextBox_Server1_Backup_Port"
        Me.TextBox_Server1_Backup_Port.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_Backup_Port.TabIndex = 9
        '
        'TextBox_Server1_Backup_Domain
        '
        Me.TextBox_Server1_Backup_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Backup_Domain.Location = New System.Drawing.Point(112, 215)
        Me.TextBox_Server1_Backup_Domain.MaxLength = 32
        Me.TextBox_Server1_Backup_Domain.Name = "TextBox_Server1_Backup_Domain"
        Me.TextBox_Server1_Backup_Domain.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_Backup_Domain.TabIndex = 8
        '
        'TextBox_Server1_Backup_IP
        '
        Me.TextBox_Server1_Backup_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Backup_IP.Location = New System.Drawing.Point(112, 187)
        Me.TextBox_Server1_Backup_IP.MaxLength = 15
        Me.TextBox_Server1_Backup_IP.Name = "TextBox_Server1_Backup_IP"
        Me.TextBox_Server1_Backup_IP.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_Backup_IP.TabIndex = 7
        '
        'Label_Server1_Backup_Port
        '
        Me.Label_Server1_Backup_Port.AutoSize = True
        Me.Label_Server1_Backup_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server1_Backup_Port.Location = New System.Drawing.Point(6, 246)
        Me.Label_Server1_Backup_Port.Name = "Label_Server1_Backup_Port"
        Me.Label_Server1_Backup_Port.Size = New System.Drawing.Size(66, 13)
        Me.Label_Server1_Backup_Port.TabIndex = 15
        Me.Label_Server1_Backup_Port.Text = "Backup Port"
        '
        'CheckBox_Server1_Backup_Enable
        '
        Me.CheckBox_Server1_Backup_Enable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Server1_Backup_Enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_Server1_Backup_Enable.Location = New System.Drawing.Point(6, 159)
        Me.CheckBox_Server1_Backup_Enable.Name = "CheckBox_Server1_Backup_Enable"
        Me.CheckBox_Server1_Backup_Enable.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_Server1_Backup_Enable.TabIndex = 6
        Me.CheckBox_Server1_Backup_Enable.Text = "Use Backup Server"
        Me.CheckBox_Server1_Backup_Enable.UseVisualStyleBackColor = True
        '
        'TextBox_Server1_Test_Period
        '
        Me.TextBox_Server1_Test_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Test_Period.Location = New System.Drawing.Point(86, 131)
        Me.TextBox_Server1_Test_Period.MaxLength = 5
        Me.TextBox_Server1_Test_Period.Name = "TextBox_Server1_Test_Period"
        Me.TextBox_Server1_Test_Period.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_Server1_Test_Period.TabIndex = 4
        '
        'ComboBox_Server1_Test_Period_Qualifier
        '
        Me.ComboBox_Server1_Test_Period_Qualifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Server1_Test_Period_Qualifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_Server1_Test_Period_Qualifier.FormattingEnabled = True
        Me.ComboBox_Server1_Test_Period_Qualifier.Items.AddRange(New Object() {"Sec", "Min", "Hours"})
        Me.ComboBox_Server1_Test_Period_Qualifier.Location = New System.Drawing.Point(147, 131)
        Me.ComboBox_Server1_Test_Period_Qualifier.Name = "ComboBox_Server1_Test_Period_Qualifier"
        Me.ComboBox_Server1_Test_Period_Qualifier.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox_Server1_Test_Period_Qualifier.TabIndex = 5
        '
        'Label_Server1_Test_Period
        '
        Me.Label_Server1_Test_Period.AutoSize = True
        Me.Label_Server1_Test_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server1_Test_Period.Location = New System.Drawing.Point(6, 134)
        Me.Label_Server1_Test_Period.Name = "Label_Server1_Test_Period"
        Me.Label_Server1_Test_Period.Size = New System.Drawing.Size(61, 13)
        Me.Label_Server1_Test_Period.TabIndex = 8
        Me.Label_Server1_Test_Period.Text = "Test Period"
        '
        'TextBox_Server1_Port
        '
        Me.TextBox_Server1_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Port.Location = New System.Drawing.Point(112, 103)
        Me.TextBox_Server1_Port.MaxLength = 5
        Me.TextBox_Server1_Port.Name = "TextBox_Server1_Port"
        Me.TextBox_Server1_Port.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_Port.TabIndex = 3
        '
        'TextBox_Server1_Domain
        '
        Me.TextBox_Server1_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_Domain.Location = New System.Drawing.Point(112, 75)
        Me.TextBox_Server1_Domain.MaxLength = 32
        Me.TextBox_Server1_Domain.Name = "TextBox_Server1_Domain"
        Me.TextBox_Server1_Domain.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_Domain.TabIndex = 2
        '
        'TextBox_Server1_IP
        '
        Me.TextBox_Server1_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server1_IP.Location = New System.Drawing.Point(112, 47)
        Me.TextBox_Server1_IP.MaxLength = 15
        Me.TextBox_Server1_IP.Name = "TextBox_Server1_IP"
        Me.TextBox_Server1_IP.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server1_IP.TabIndex = 1
        '
        'Label_Server1_Port
        '
        Me.Label_Server1_Port.AutoSize = True
        Me.Label_Server1_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server1_Port.Location = New System.Drawing.Point(6, 106)
        Me.Label_Server1_Port.Name = "Label_Server1_Port"
        Me.Label_Server1_Port.Size = New System.Drawing.Size(26, 13)
        Me.Label_Server1_Port.TabIndex = 2
        Me.Label_Server1_Port.Text = "Port"
        '
        'GroupBox_Server2_Settings
        '
        Me.GroupBox_Server2_Settings.Controls.Add(Me.CheckBox_Server2_Enable)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.Panel3)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.Panel4)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Backup_Port)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Backup_Domain)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Backup_IP)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.Label_Server2_Backup_Port)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.CheckBox_Server2_Backup_Enable)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Test_Period)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.ComboBox_Server2_Test_Period_Qualifier)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.Label_Server2_Test_Period)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Port)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_Domain)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.TextBox_Server2_IP)
        Me.GroupBox_Server2_Settings.Controls.Add(Me.Label_Server2_Port)
        Me.GroupBox_Server2_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_Server2_Settings.Location = New System.Drawing.Point(495, 313)
        Me.GroupBox_Server2_Settings.Name = "GroupBox_Server2_Settings"
        Me.GroupBox_Server2_Settings.Size = New System.Drawing.Size(210, 274)
        Me.GroupBox_Server2_Settings.TabIndex = 9
        Me.GroupBox_Server2_Settings.TabStop = False
        Me.GroupBox_Server2_Settings.Text = "Server 2 Settings"
        '
        'CheckBox_Server2_Enable
        '
        Me.CheckBox_Server2_Enable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Server2_Enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_Server2_Enable.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_Server2_Enable.Name = "CheckBox_Server2_Enable"
        Me.CheckBox_Server2_Enable.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_Server2_Enable.TabIndex = 0
        Me.CheckBox_Server2_Enable.Text = "Enable Server 2"
        Me.CheckBox_Server2_Enable.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton_Server2_IP)
        Me.Panel3.Controls.Add(Me.RadioButton_Server2_Domain)
        Me.Panel3.Location = New System.Drawing.Point(1, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(105, 60)
        Me.Panel3.TabIndex = 0
        '
        'RadioButton_Server2_IP
        '
        Me.RadioButton_Server2_IP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server2_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server2_IP.Location = New System.Drawing.Point(4, 0)
        Me.RadioButton_Server2_IP.Name = "RadioButton_Server2_IP"
        Me.RadioButton_Server2_IP.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server2_IP.TabIndex = 0
        Me.RadioButton_Server2_IP.TabStop = True
        Me.RadioButton_Server2_IP.Text = "IP Address"
        Me.RadioButton_Server2_IP.UseVisualStyleBackColor = True
        '
        'RadioButton_Server2_Domain
        '
        Me.RadioButton_Server2_Domain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server2_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server2_Domain.Location = New System.Drawing.Point(4, 27)
        Me.RadioButton_Server2_Domain.Name = "RadioButton_Server2_Domain"
        Me.RadioButton_Server2_Domain.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server2_Domain.TabIndex = 1
        Me.RadioButton_Server2_Domain.TabStop = True
        Me.RadioButton_Server2_Domain.Text = "Domain Name"
        Me.RadioButton_Server2_Domain.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton_Server2_Backup_IP)
        Me.Panel4.Controls.Add(Me.RadioButton_Server2_Backup_Domain)
        Me.Panel4.Location = New System.Drawing.Point(1, 185)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(105, 60)
        Me.Panel4.TabIndex = 7
        '
        'RadioButton_Server2_Backup_IP
        '
        Me.RadioButton_Server2_Backup_IP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server2_Backup_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server2_Backup_IP.Location = New System.Drawing.Point(4, 0)
        Me.RadioButton_Server2_Backup_IP.Name = "RadioButton_Server2_Backup_IP"
        Me.RadioButton_Server2_Backup_IP.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server2_Backup_IP.TabIndex = 0
        Me.RadioButton_Server2_Backup_IP.TabStop = True
        Me.RadioButton_Server2_Backup_IP.Text = "IP Address"
        Me.RadioButton_Server2_Backup_IP.UseVisualStyleBackColor = True
        '
        'RadioButton_Server2_Backup_Domain
        '
        Me.RadioButton_Server2_Backup_Domain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Server2_Backup_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton_Server2_Backup_Domain.Location = New System.Drawing.Point(4, 27)
        Me.RadioButton_Server2_Backup_Domain.Name = "RadioButton_Server2_Backup_Domain"
        Me.RadioButton_Server2_Backup_Domain.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton_Server2_Backup_Domain.TabIndex = 1
        Me.RadioButton_Server2_Backup_Domain.TabStop = True
        Me.RadioButton_Server2_Backup_Domain.Text = "Domain Name"
        Me.RadioButton_Server2_Backup_Domain.UseVisualStyleBackColor = True
        '
        'TextBox_Server2_Backup_Port
        '
        Me.TextBox_Server2_Backup_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Backup_Port.Location = New System.Drawing.Point(112, 243)
        Me.TextBox_Server2_Backup_Port.MaxLength = 5
        Me.TextBox_Server2_Backup_Port.Name = "TextBox_Server2_Backup_Port"
        Me.TextBox_Server2_Backup_Port.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_Backup_Port.TabIndex = 9
        '
        'TextBox_Server2_Backup_Domain
        '
        Me.TextBox_Server2_Backup_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Backup_Domain.Location = New System.Drawing.Point(112, 215)
        Me.TextBox_Server2_Backup_Domain.MaxLength = 32
        Me.TextBox_Server2_Backup_Domain.Name = "TextBox_Server2_Backup_Domain"
        Me.TextBox_Server2_Backup_Domain.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_Backup_Domain.TabIndex = 8
        '
        'TextBox_Server2_Backup_IP
        '
        Me.TextBox_Server2_Backup_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Backup_IP.Location = New System.Drawing.Point(112, 187)
        Me.TextBox_Server2_Backup_IP.MaxLength = 15
        Me.TextBox_Server2_Backup_IP.Name = "TextBox_Server2_Backup_IP"
        Me.TextBox_Server2_Backup_IP.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_Backup_IP.TabIndex = 7
        '
        'Label_Server2_Backup_Port
        '
        Me.Label_Server2_Backup_Port.AutoSize = True
        Me.Label_Server2_Backup_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server2_Backup_Port.Location = New System.Drawing.Point(6, 246)
        Me.Label_Server2_Backup_Port.Name = "Label_Server2_Backup_Port"
        Me.Label_Server2_Backup_Port.Size = New System.Drawing.Size(66, 13)
        Me.Label_Server2_Backup_Port.TabIndex = 15
        Me.Label_Server2_Backup_Port.Text = "Backup Port"
        '
        'CheckBox_Server2_Backup_Enable
        '
        Me.CheckBox_Server2_Backup_Enable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Server2_Backup_Enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_Server2_Backup_Enable.Location = New System.Drawing.Point(6, 159)
        Me.CheckBox_Server2_Backup_Enable.Name = "CheckBox_Server2_Backup_Enable"
        Me.CheckBox_Server2_Backup_Enable.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_Server2_Backup_Enable.TabIndex = 6
        Me.CheckBox_Server2_Backup_Enable.Text = "Use Backup Server"
        Me.CheckBox_Server2_Backup_Enable.UseVisualStyleBackColor = True
        '
        'TextBox_Server2_Test_Period
        '
        Me.TextBox_Server2_Test_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Test_Period.Location = New System.Drawing.Point(86, 131)
        Me.TextBox_Server2_Test_Period.MaxLength = 5
        Me.TextBox_Server2_Test_Period.Name = "TextBox_Server2_Test_Period"
        Me.TextBox_Server2_Test_Period.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_Server2_Test_Period.TabIndex = 4
        '
        'ComboBox_Server2_Test_Period_Qualifier
        '
        Me.ComboBox_Server2_Test_Period_Qualifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Server2_Test_Period_Qualifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_Server2_Test_Period_Qualifier.FormattingEnabled = True
        Me.ComboBox_Server2_Test_Period_Qualifier.Items.AddRange(New Object() {"Sec", "Min", "Hours"})
        Me.ComboBox_Server2_Test_Period_Qualifier.Location = New System.Drawing.Point(147, 131)
        Me.ComboBox_Server2_Test_Period_Qualifier.Name = "ComboBox_Server2_Test_Period_Qualifier"
        Me.ComboBox_Server2_Test_Period_Qualifier.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox_Server2_Test_Period_Qualifier.TabIndex = 5
        '
        'Label_Server2_Test_Period
        '
        Me.Label_Server2_Test_Period.AutoSize = True
        Me.Label_Server2_Test_Period.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server2_Test_Period.Location = New System.Drawing.Point(6, 134)
        Me.Label_Server2_Test_Period.Name = "Label_Server2_Test_Period"
        Me.Label_Server2_Test_Period.Size = New System.Drawing.Size(61, 13)
        Me.Label_Server2_Test_Period.TabIndex = 8
        Me.Label_Server2_Test_Period.Text = "Test Period"
        '
        'TextBox_Server2_Port
        '
        Me.TextBox_Server2_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Port.Location = New System.Drawing.Point(112, 103)
        Me.TextBox_Server2_Port.MaxLength = 5
        Me.TextBox_Server2_Port.Name = "TextBox_Server2_Port"
        Me.TextBox_Server2_Port.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_Port.TabIndex = 3
        '
        'TextBox_Server2_Domain
        '
        Me.TextBox_Server2_Domain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_Domain.Location = New System.Drawing.Point(112, 75)
        Me.TextBox_Server2_Domain.MaxLength = 32
        Me.TextBox_Server2_Domain.Name = "TextBox_Server2_Domain"
        Me.TextBox_Server2_Domain.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_Domain.TabIndex = 2
        '
        'TextBox_Server2_IP
        '
        Me.TextBox_Server2_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_Server2_IP.Location = New System.Drawing.Point(112, 47)
        Me.TextBox_Server2_IP.MaxLength = 15
        Me.TextBox_Server2_IP.Name = "TextBox_Server2_IP"
        Me.TextBox_Server2_IP.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_Server2_IP.TabIndex = 1
        '
        'Label_Server2_Port
        '
        Me.Label_Server2_Port.AutoSize = True
        Me.Label_Server2_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Server2_Port.Location = New System.Drawing.Point(6, 106)
        Me.Label_Server2_Port.Name = "Label_Server2_Port"
        Me.Label_Server2_Port.Size = New System.Drawing.Size(26, 13)
        Me.Label_Server2_Port.TabIndex = 2
        Me.Label_Server2_Port.Text = "Port"
        '
        'GroupBox_GPRS_Settings
        '
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.TextBox_GPRS_APN_Password)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.TextBox_GPRS_APN_Username)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.Label_GPRS_APN_Password)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.Label_GPRS_APN_Username)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.TextBox_GPRS_APN)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.TextBox_GPRS_PUK)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.TextBox_GPRS_PIN)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.Label_GPRS_APN)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.Label_GPRS_PUK)
        Me.GroupBox_GPRS_Settings.Controls.Add(Me.Label_GPRS_PIN)
        Me.GroupBox_GPRS_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_GPRS_Settings.Location = New System.Drawing.Point(12, 154)
        Me.GroupBox_GPRS_Settings.Name = "GroupBox_GPRS_Settings"
        Me.GroupBox_GPRS_Settings.Size = New System.Drawing.Size(210, 169)
        Me.GroupBox_GPRS_Settings.TabIndex = 1
        Me.GroupBox_GPRS_Settings.TabStop = False
        Me.GroupBox_GPRS_Settings.Text = "GPRS Settings"
        '
        'TextBox_GPRS_APN_Password
        '
        Me.TextBox_GPRS_APN_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRS_APN_Password.Location = New System.Drawing.Point(112, 131)
        Me.TextBox_GPRS_APN_Password.MaxLength = 20
        Me.TextBox_GPRS_APN_Password.Name = "TextBox_GPRS_APN_Password"
        Me.TextBox_GPRS_APN_Password.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_GPRS_APN_Password.TabIndex = 4
        '
        'TextBox_GPRS_APN_Username
        '
        Me.TextBox_GPRS_APN_Username.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRS_APN_Username.Location = New System.Drawing.Point(112, 103)
        Me.TextBox_GPRS_APN_Username.MaxLength = 20
        Me.TextBox_GPRS_APN_Username.Name = "TextBox_GPRS_APN_Username"
        Me.TextBox_GPRS_APN_Username.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_GPRS_APN_Username.TabIndex = 3
        '
        'Label_GPRS_APN_Password
        '
        Me.Label_GPRS_APN_Password.AutoSize = True
        Me.Label_GPRS_APN_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_GPRS_APN_Password.Location = New System.Drawing.Point(6, 134)
        Me.Label_GPRS_APN_Password.Name = "Label_GPRS_APN_Password"
        Me.Label_GPRS_APN_Password.Size = New System.Drawing.Size(78, 13)
        Me.Label_GPRS_APN_Password.TabIndex = 38
        Me.Label_GPRS_APN_Password.Text = "APN Password"
        '
        'Label_GPRS_APN_Username
        '
        Me.Label_GPRS_APN_Username.AutoSize = True
        Me.Label_GPRS_APN_Username.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_GPRS_APN_Username.Location = New System.Drawing.Point(6, 106)
        Me.Label_GPRS_APN_Username.Name = "Label_GPRS_APN_Username"
        Me.Label_GPRS_APN_Username.Size = New System.Drawing.Size(80, 13)
        Me.Label_GPRS_APN_Username.TabIndex = 37
        Me.Label_GPRS_APN_Username.Text = "APN Username"
        '
        'TextBox_GPRS_APN
        '
        Me.TextBox_GPRS_APN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRS_APN.Location = New System.Drawing.Point(112, 75)
        Me.TextBox_GPRS_APN.MaxLength = 30
        Me.TextBox_GPRS_APN.Name = "TextBox_GPRS_APN"
        Me.TextBox_GPRS_APN.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_GPRS_APN.TabIndex = 2
        '
        'TextBox_GPRS_PUK
        '
        Me.TextBox_GPRS_PUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRS_PUK.Location = New System.Drawing.Point(112, 47)
        Me.TextBox_GPRS_PUK.MaxLength = 8
        Me.TextBox_GPRS_PUK.Name = "TextBox_GPRS_PUK"
        Me.TextBox_GPRS_PUK.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_GPRS_PUK.TabIndex = 1
        '
        'TextBox_GPRS_PIN
        '
        Me.TextBox_GPRS_PIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_GPRS_PIN.Location = New System.Drawing.Point(112, 19)
        Me.TextBox_GPRS_PIN.MaxLength = 8
        Me.TextBox_GPRS_PIN.Name = "TextBox_GPRS_PIN"
        Me.TextBox_GPRS_PIN.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_GPRS_PIN.TabIndex = 0
        '
        'Label_GPRS_APN
        '
        Me.Label_GPRS_APN.AutoSize = True
        Me.Label_GPRS_APN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_GPRS_APN.Location = New System.Drawing.Point(6, 78)
        Me.Label_GPRS_APN.Name = "Label_GPRS_APN"
        Me.Label_GPRS_APN.Size = New System.Drawing.Size(29, 13)
        Me.Label_GPRS_APN.TabIndex = 33
        Me.Label_GPRS_APN.Text = "APN"
        '
        'Label_GPRS_PUK
        '
        Me.Label_GPRS_PUK.AutoSize = True
        Me.Label_GPRS_PUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_GPRS_PUK.Location = New System.Drawing.Point(6, 50)
        Me.Label_GPRS_PUK.Name = "Label_GPRS_PUK"
        Me.Label_GPRS_PUK.Size = New System.Drawing.Size(79, 13)
        Me.Label_GPRS_PUK.TabIndex = 32
        Me.Label_GPRS_PUK.Text = "SIM PUK Code"
        '
        'Label_GPRS_PIN
        '
        Me.Label_GPRS_PIN.AutoSize = True
        Me.Label_GPRS_PIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_GPRS_PIN.Location = New System.Drawing.Point(6, 22)
        Me.Label_GPRS_PIN.Name = "Label_GPRS_PIN"
        Me.Label_GPRS_PIN.Size = New System.Drawing.Size(75, 13)
        Me.Label_GPRS_PIN.TabIndex = 31
        Me.Label_GPRS_PIN.Text = "SIM PIN Code"
        '
        'GroupBox_SMS_Settings
        '
        Me.GroupBox_SMS_Settings.Controls.Add(Me.CheckBox_SMS_Restore_Report)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.TextBox_SMS_Num5)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.TextBox_SMS_Num4)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Num5)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Num4)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.TextBox_SMS_Num3)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.TextBox_SMS_Num2)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.TextBox_SMS_Num1)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Num3)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Num2)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Num1)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.ComboBox_SMS_Type)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.Label_SMS_Type)
        Me.GroupBox_SMS_Settings.Controls.Add(Me.CheckBox_SMS_Reset)
        Me.GroupBox_SMS_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_SMS_Settings.Location = New System.Drawing.Point(12, 337)
        Me.GroupBox_SMS_Settings.Name = "GroupBox_SMS_Settings"
        Me.GroupBox_SMS_Settings.Size = New System.Drawing.Size(210, 250)
        Me.GroupBox_SMS_Settings.TabIndex = 2
        Me.GroupBox_SMS_Settings.TabStop = False
        Me.GroupBox_SMS_Settings.Text = "SMS Settings"
        '
        'CheckBox_SMS_Restore_Report
        '
        Me.CheckBox_SMS_Restore_Report.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_SMS_Restore_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_SMS_Restore_Report.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox_SMS_Restore_Report.Name = "CheckBox_SMS_Restore_Report"
        Me.CheckBox_SMS_Restore_Report.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_SMS_Restore_Report.TabIndex = 1
        Me.CheckBox_SMS_Restore_Report.Text = "Report Digital Input 'Restore'"
        Me.CheckBox_SMS_Restore_Report.UseVisualStyleBackColor = True
        '
        'TextBox_SMS_Num5
        '
        Me.TextBox_SMS_Num5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_SMS_Num5.Location = New System.Drawing.Point(112, 215)
        Me.TextBox_SMS_Num5.MaxLength = 16
        Me.TextBox_SMS_Num5.Name = "TextBox_SMS_Num5"
        Me.TextBox_SMS_Num5.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_SMS_Num5.TabIndex = 7
        '
        'TextBox_SMS_Num4
        '
        Me.TextBox_SMS_Num4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_SMS_Num4.Location = New System.Drawing.Point(112, 187)
        Me.TextBox_SMS_Num4.MaxLength = 16
        Me.TextBox_SMS_Num4.Name = "TextBox_SMS_Num4"
        Me.TextBox_SMS_Num4.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_SMS_Num4.TabIndex = 6
        '
        'Label_SMS_Num5
        '
        Me.Label_SMS_Num5.AutoSize = True
        Me.Label_SMS_Num5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Num5.Location = New System.Drawing.Point(6, 218)
        Me.Label_SMS_Num5.Name = "Label_SMS_Num5"
        Me.Label_SMS_Num5.Size = New System.Drawing.Size(87, 13)
        Me.Label_SMS_Num5.TabIndex = 28
        Me.Label_SMS_Num5.Text = "Mobile Number 5"
        '
        'Label_SMS_Num4
        '
        Me.Label_SMS_Num4.AutoSize = True
        Me.Label_SMS_Num4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Num4.Location = New System.Drawing.Point(6, 190)
        Me.Label_SMS_Num4.Name = "Label_SMS_Num4"
        Me.Label_SMS_Num4.Size = New System.Drawing.Size(87, 13)
        Me.Label_SMS_Num4.TabIndex = 27
        Me.Label_SMS_Num4.Text = "Mobile Number 4"
        '
        'TextBox_SMS_Num3
        '
        Me.TextBox_SMS_Num3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_SMS_Num3.Location = New System.Drawing.Point(112, 159)
        Me.TextBox_SMS_Num3.MaxLength = 16
        Me.TextBox_SMS_Num3.Name = "TextBox_SMS_Num3"
        Me.TextBox_SMS_Num3.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_SMS_Num3.TabIndex = 5
        '
        'TextBox_SMS_Num2
        '
        Me.TextBox_SMS_Num2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_SMS_Num2.Location = New System.Drawing.Point(112, 131)
        Me.TextBox_SMS_Num2.MaxLength = 16
        Me.TextBox_SMS_Num2.Name = "TextBox_SMS_Num2"
        Me.TextBox_SMS_Num2.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_SMS_Num2.TabIndex = 4
        '
        'TextBox_SMS_Num1
        '
        Me.TextBox_SMS_Num1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_SMS_Num1.Location = New System.Drawing.Point(112, 103)
        Me.TextBox_SMS_Num1.MaxLength = 16
        Me.TextBox_SMS_Num1.Name = "TextBox_SMS_Num1"
        Me.TextBox_SMS_Num1.Size = New System.Drawing.Size(92, 20)
        Me.TextBox_SMS_Num1.TabIndex = 3
        '
        'Label_SMS_Num3
        '
        Me.Label_SMS_Num3.AutoSize = True
        Me.Label_SMS_Num3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Num3.Location = New System.Drawing.Point(6, 162)
        Me.Label_SMS_Num3.Name = "Label_SMS_Num3"
        Me.Label_SMS_Num3.Size = New System.Drawing.Size(87, 13)
        Me.Label_SMS_Num3.TabIndex = 23
        Me.Label_SMS_Num3.Text = "Mobile Number 3"
        '
        'Label_SMS_Num2
        '
        Me.Label_SMS_Num2.AutoSize = True
        Me.Label_SMS_Num2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Num2.Location = New System.Drawing.Point(6, 134)
        Me.Label_SMS_Num2.Name = "Label_SMS_Num2"
        Me.Label_SMS_Num2.Size = New System.Drawing.Size(87, 13)
        Me.Label_SMS_Num2.TabIndex = 22
        Me.Label_SMS_Num2.Text = "Mobile Number 2"
        '
        'Label_SMS_Num1
        '
        Me.Label_SMS_Num1.AutoSize = True
        Me.Label_SMS_Num1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Num1.Location = New System.Drawing.Point(6, 106)
        Me.Label_SMS_Num1.Name = "Label_SMS_Num1"
        Me.Label_SMS_Num1.Size = New System.Drawing.Size(87, 13)
        Me.Label_SMS_Num1.TabIndex = 21
        Me.Label_SMS_Num1.Text = "Mobile Number 1"
        '
        'ComboBox_SMS_Type
        '
        Me.ComboBox_SMS_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SMS_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_SMS_Type.FormattingEnabled = True
        Me.ComboBox_SMS_Type.Items.AddRange(New Object() {"Disable SMS Reporting", "From Communicator", "From Digital Inputs", "From All"})
        Me.ComboBox_SMS_Type.Location = New System.Drawing.Point(70, 75)
        Me.ComboBox_SMS_Type.Name = "ComboBox_SMS_Type"
        Me.ComboBox_SMS_Type.Size = New System.Drawing.Size(134, 21)
        Me.ComboBox_SMS_Type.TabIndex = 2
        '
        'Label_SMS_Type
        '
        Me.Label_SMS_Type.AutoSize = True
        Me.Label_SMS_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SMS_Type.Location = New System.Drawing.Point(6, 78)
        Me.Label_SMS_Type.Name = "Label_SMS_Type"
        Me.Label_SMS_Type.Size = New System.Drawing.Size(34, 13)
        Me.Label_SMS_Type.TabIndex = 2
        Me.Label_SMS_Type.Text = "Mode"
        '
        'CheckBox_SMS_Reset
        '
        Me.CheckBox_SMS_Reset.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_SMS_Reset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_SMS_Reset.Location = New System.Drawing.Point(6, 17)
        Me.CheckBox_SMS_Reset.Name = "CheckBox_SMS_Reset"
        Me.CheckBox_SMS_Reset.Size = New System.Drawing.Size(198, 24)
        Me.CheckBox_SMS_Reset.TabIndex = 0
        Me.CheckBox_SMS_Reset.Text = "Enable Reset by SMS"
        Me.CheckBox_SMS_Reset.UseVisualStyleBackColor = True
        '
        'GroupBox_DI2_Settings
        '
        Me.GroupBox_DI2_Settings.Controls.Add(Me.ComboBox_DI2_Type)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.TextBox_DI2_Type)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.TextBox_DI2_Partition)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.TextBox_DI2_Zone)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.Label_DI2_Zone)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.Label_DI2_Partition)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.Label_DI2_Type)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.CheckBox_DI2_SMS)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.Label_DI2_Active_State)
        Me.GroupBox_DI2_Settings.Controls.Add(Me.ComboBox_DI2_Active_State)
        Me.GroupBox_DI2_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_DI2_Settings.Location = New System.Drawing.Point(231, 145)
        Me.GroupBox_DI2_Settings.Name = "GroupBox_DI2_Settings"
        Me.GroupBox_DI2_Settings.Size = New System.Drawing.Size(255, 105)
        Me.GroupBox_DI2_Settings.TabIndex = 4
        Me.GroupBox_DI2_Settings.TabStop = False
        Me.GroupBox_DI2_Settings.Text = "Digital Input 2 Settings"
        '
        'ComboBox_DI2_Type
        '
        Me.ComboBox_DI2_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI2_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI2_Type.FormattingEnabled = True
        Me.ComboBox_DI2_Type.Items.AddRange(New Object() {"110 - Fire Alarm", "120 - Panic Alarm", "130 - Burglary Alarm", "133 - 24 Hour Alarm", "137 - Tamper Alarm", "140 - General Alarm", "301 - AC Loss", "302 - Low System Battery", "309 - Battery Test Failure", "400 - Open/Close", "401 - Open/Close By User", "xxx - Custom Event Code"})
        Me.ComboBox_DI2_Type.Location = New System.Drawing.Point(98, 47)
        Me.ComboBox_DI2_Type.Name = "ComboBox_DI2_Type"
        Me.ComboBox_DI2_Type.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI2_Type.TabIndex = 1
        '
        'TextBox_DI2_Type
        '
        Me.TextBox_DI2_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI2_Type.Location = New System.Drawing.Point(57, 47)
        Me.TextBox_DI2_Type.MaxLength = 3
        Me.TextBox_DI2_Type.Name = "TextBox_DI2_Type"
        Me.TextBox_DI2_Type.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI2_Type.TabIndex = 2
        '
        'TextBox_DI2_Partition
        '
        Me.TextBox_DI2_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI2_Partition.Location = New System.Drawing.Point(57, 75)
        Me.TextBox_DI2_Partition.MaxLength = 2
        Me.TextBox_DI2_Partition.Name = "TextBox_DI2_Partition"
        Me.TextBox_DI2_Partition.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI2_Partition.TabIndex = 3
        '
        'TextBox_DI2_Zone
        '
        Me.TextBox_DI2_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI2_Zone.Location = New System.Drawing.Point(136, 75)
        Me.TextBox_DI2_Zone.MaxLength = 3
        Me.TextBox_DI2_Zone.Name = "TextBox_DI2_Zone"
        Me.TextBox_DI2_Zone.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI2_Zone.TabIndex = 4
        '
        'Label_DI2_Zone
        '
        Me.Label_DI2_Zone.AutoSize = True
        Me.Label_DI2_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI2_Zone.Location = New System.Drawing.Point(98, 78)
        Me.Label_DI2_Zone.Name = "Label_DI2_Zone"
        Me.Label_DI2_Zone.Size = New System.Drawing.Size(32, 13)
        Me.Label_DI2_Zone.TabIndex = 62
        Me.Label_DI2_Zone.Text = "Zone"
        '
        'Label_DI2_Partition
        '
        Me.Label_DI2_Partition.AutoSize = True
        Me.Label_DI2_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI2_Partition.Location = New System.Drawing.Point(6, 78)
        Me.Label_DI2_Partition.Name = "Label_DI2_Partition"
        Me.Label_DI2_Partition.Size = New System.Drawing.Size(45, 13)
        Me.Label_DI2_Partition.TabIndex = 61
        Me.Label_DI2_Partition.Text = "Partition"
        '
        'Label_DI2_Type
        '
        Me.Label_DI2_Type.AutoSize = True
        Me.Label_DI2_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI2_Type.Location = New System.Drawing.Point(6, 50)
        Me.Label_DI2_Type.Name = "Label_DI2_Type"
        Me.Label_DI2_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_DI2_Type.TabIndex = 60
        Me.Label_DI2_Type.Text = "Type"
        '
        'CheckBox_DI2_SMS
        '
        Me.CheckBox_DI2_SMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_DI2_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_DI2_SMS.Location = New System.Drawing.Point(197, 75)
        Me.CheckBox_DI2_SMS.Name = "CheckBox_DI2_SMS"
        Me.CheckBox_DI2_SMS.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox_DI2_SMS.TabIndex = 5
        Me.CheckBox_DI2_SMS.Text = "SMS"
        Me.CheckBox_DI2_SMS.UseVisualStyleBackColor = True
        '
        'Label_DI2_Active_State
        '
        Me.Label_DI2_Active_State.AutoSize = True
        Me.Label_DI2_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI2_Active_State.Location = New System.Drawing.Point(6, 22)
        Me.Label_DI2_Active_State.Name = "Label_DI2_Active_State"
        Me.Label_DI2_Active_State.Size = New System.Drawing.Size(65, 13)
        Me.Label_DI2_Active_State.TabIndex = 58
        Me.Label_DI2_Active_State.Text = "Active State"
        '
        'ComboBox_DI2_Active_State
        '
        Me.ComboBox_DI2_Active_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI2_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI2_Active_State.FormattingEnabled = True
        Me.ComboBox_DI2_Active_State.Items.AddRange(New Object() {"N.O.", "N.C.", "Hardware AC", "Not Used"})
        Me.ComboBox_DI2_Active_State.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox_DI2_Active_State.Name = "ComboBox_DI2_Active_State"
        Me.ComboBox_DI2_Active_State.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI2_Active_State.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.BrirobexLogo
        Me.PictureBox1.Location = New System.Drawing.Point(711, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(245, 66)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'GroupBox_DI3_Settings
        '
        Me.GroupBox_DI3_Settings.Controls.Add(Me.ComboBox_DI3_Type)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.TextBox_DI3_Type)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.TextBox_DI3_Partition)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.TextBox_DI3_Zone)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.Label_DI3_Zone)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.Label_DI3_Partition)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.Label_DI3_Type)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.CheckBox_DI3_SMS)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.Label_DI3_Active_State)
        Me.GroupBox_DI3_Settings.Controls.Add(Me.ComboBox_DI3_Active_State)
        Me.GroupBox_DI3_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_DI3_Settings.Location = New System.Drawing.Point(231, 257)
        Me.GroupBox_DI3_Settings.Name = "GroupBox_DI3_Settings"
        Me.GroupBox_DI3_Settings.Size = New System.Drawing.Size(255, 105)
        Me.GroupBox_DI3_Settings.TabIndex = 5
        Me.GroupBox_DI3_Settings.TabStop = False
        Me.GroupBox_DI3_Settings.Text = "Digital Input 3 Settings"
        '
        'ComboBox_DI3_Type
        '
        Me.ComboBox_DI3_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI3_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI3_Type.FormattingEnabled = True
        Me.ComboBox_DI3_Type.Items.AddRange(New Object() {"110 - Fire Alarm", "120 - Panic Alarm", "130 - Burglary Alarm", "133 - 24 Hour Alarm", "137 - Tamper Alarm", "140 - General Alarm", "301 - AC Loss", "302 - Low System Battery", "309 - Battery Test Failure", "400 - Open/Close", "401 - Open/Close By User", "xxx - Custom Event Code"})
        Me.ComboBox_DI3_Type.Location = New System.Drawing.Point(98, 47)
        Me.ComboBox_DI3_Type.Name = "ComboBox_DI3_Type"
        Me.ComboBox_DI3_Type.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI3_Type.TabIndex = 1
        '
        'TextBox_DI3_Type
        '
        Me.TextBox_DI3_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI3_Type.Location = New System.Drawing.Point(57, 47)
        Me.TextBox_DI3_Type.MaxLength = 3
        Me.TextBox_DI3_Type.Name = "TextBox_DI3_Type"
        Me.TextBox_DI3_Type.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI3_Type.TabIndex = 2
        '
        'TextBox_DI3_Partition
        '
        Me.TextBox_DI3_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI3_Partition.Location = New System.Drawing.Point(57, 75)
        Me.TextBox_DI3_Partition.MaxLength = 2
        Me.TextBox_DI3_Partition.Name = "TextBox_DI3_Partition"
        Me.TextBox_DI3_Partition.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI3_Partition.TabIndex = 3
        '
        'TextBox_DI3_Zone
        '
        Me.TextBox_DI3_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI3_Zone.Location = New System.Drawing.Point(136, 75)
        Me.TextBox_DI3_Zone.MaxLength = 3
        Me.TextBox_DI3_Zone.Name = "TextBox_DI3_Zone"
        Me.TextBox_DI3_Zone.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI3_Zone.TabIndex = 4
        '
        'Label_DI3_Zone
        '
        Me.Label_DI3_Zone.AutoSize = True
        Me.Label_DI3_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI3_Zone.Location = New System.Drawing.Point(98, 78)
        Me.Label_DI3_Zone.Name = "Label_DI3_Zone"
        Me.Label_DI3_Zone.Size = New System.Drawing.Size(32, 13)
        Me.Label_DI3_Zone.TabIndex = 62
        Me.Label_DI3_Zone.Text = "Zone"
        '
        'Label_DI3_Partition
        '
        Me.Label_DI3_Partition.AutoSize = True
        Me.Label_DI3_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI3_Partition.Location = New System.Drawing.Point(6, 78)
        Me.Label_DI3_Partition.Name = "Label_DI3_Partition"
        Me.Label_DI3_Partition.Size = New System.Drawing.Size(45, 13)
        Me.Label_DI3_Partition.TabIndex = 61
        Me.Label_DI3_Partition.Text = "Partition"
        '
        'Label_DI3_Type
        '
        Me.Label_DI3_Type.AutoSize = True
        Me.Label_DI3_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI3_Type.Location = New System.Drawing.Point(6, 50)
        Me.Label_DI3_Type.Name = "Label_DI3_Type"
        Me.Label_DI3_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_DI3_Type.TabIndex = 60
        Me.Label_DI3_Type.Text = "Type"
        '
        'CheckBox_DI3_SMS
        '
        Me.CheckBox_DI3_SMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_DI3_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_DI3_SMS.Location = New System.Drawing.Point(197, 75)
        Me.CheckBox_DI3_SMS.Name = "CheckBox_DI3_SMS"
        Me.CheckBox_DI3_SMS.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox_DI3_SMS.TabIndex = 5
        Me.CheckBox_DI3_SMS.Text = "SMS"
        Me.CheckBox_DI3_SMS.UseVisualStyleBackColor = True
        '
        'Label_DI3_Active_State
        '
        Me.Label_DI3_Active_State.AutoSize = True
        Me.Label_DI3_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI3_Active_State.Location = New System.Drawing.Point(6, 22)
        Me.Label_DI3_Active_State.Name = "Label_DI3_Active_State"
        Me.Label_DI3_Active_State.Size = New System.Drawing.Size(65, 13)
        Me.Label_DI3_Active_State.TabIndex = 58
        Me.Label_DI3_Active_State.Text = "Active State"
        '
        'ComboBox_DI3_Active_State
        '
        Me.ComboBox_DI3_Active_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI3_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI3_Active_State.FormattingEnabled = True
        Me.ComboBox_DI3_Active_State.Items.AddRange(New Object() {"N.O.", "N.C.", "Hardware AC", "Not Used"})
        Me.ComboBox_DI3_Active_State.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox_DI3_Active_State.Name = "ComboBox_DI3_Active_State"
        Me.ComboBox_DI3_Active_State.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI3_Active_State.TabIndex = 0
        '
        'GroupBox_DI4_Settings
        '
        Me.GroupBox_DI4_Settings.Controls.Add(Me.ComboBox_DI4_Type)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.TextBox_DI4_Type)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.TextBox_DI4_Partition)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.TextBox_DI4_Zone)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.Label_DI4_Zone)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.Label_DI4_Partition)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.Label_DI4_Type)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.CheckBox_DI4_SMS)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.Label_DI4_Active_State)
        Me.GroupBox_DI4_Settings.Controls.Add(Me.ComboBox_DI4_Active_State)
        Me.GroupBox_DI4_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_DI4_Settings.Location = New System.Drawing.Point(231, 369)
        Me.GroupBox_DI4_Settings.Name = "GroupBox_DI4_Settings"
        Me.GroupBox_DI4_Settings.Size = New System.Drawing.Size(255, 105)
        Me.GroupBox_DI4_Settings.TabIndex = 6
        Me.GroupBox_DI4_Settings.TabStop = False
        Me.GroupBox_DI4_Settings.Text = "Digital Input 4 Settings"
        '
        'ComboBox_DI4_Type
        '
        Me.ComboBox_DI4_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI4_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI4_Type.FormattingEnabled = True
        Me.ComboBox_DI4_Type.Items.AddRange(New Object() {"110 - Fire Alarm", "120 - Panic Alarm", "130 - Burglary Alarm", "133 - 24 Hour Alarm", "137 - Tamper Alarm", "140 - General Alarm", "301 - AC Loss", "302 - Low System Battery", "309 - Battery Test Failure", "400 - Open/Close", "401 - Open/Close By User", "xxx - Custom Event Code"})
        Me.ComboBox_DI4_Type.Location = New System.Drawing.Point(98, 47)
        Me.ComboBox_DI4_Type.Name = "ComboBox_DI4_Type"
        Me.ComboBox_DI4_Type.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI4_Type.TabIndex = 1
        '
        'TextBox_DI4_Type
        '
        Me.TextBox_DI4_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI4_Type.Location = New System.Drawing.Point(57, 47)
        Me.TextBox_DI4_Type.MaxLength = 3
        Me.TextBox_DI4_Type.Name = "TextBox_DI4_Type"
        Me.TextBox_DI4_Type.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI4_Type.TabIndex = 2
        '
        'TextBox_DI4_Partition
        '
        Me.TextBox_DI4_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI4_Partition.Location = New System.Drawing.Point(57, 75)
        Me.TextBox_DI4_Partition.MaxLength = 2
        Me.TextBox_DI4_Partition.Name = "TextBox_DI4_Partition"
        Me.TextBox_DI4_Partition.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI4_Partition.TabIndex = 3
        '
        'TextBox_DI4_Zone
        '
        Me.TextBox_DI4_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI4_Zone.Location = New System.Drawing.Point(136, 75)
        Me.TextBox_DI4_Zone.MaxLength = 3
        Me.TextBox_DI4_Zone.Name = "TextBox_DI4_Zone"
        Me.TextBox_DI4_Zone.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI4_Zone.TabIndex = 4
        '
        'Label_DI4_Zone
        '
        Me.Label_DI4_Zone.AutoSize = True
        Me.Label_DI4_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI4_Zone.Location = New System.Drawing.Point(98, 78)
        Me.Label_DI4_Zone.Name = "Label_DI4_Zone"
        Me.Label_DI4_Zone.Size = New System.Drawing.Size(32, 13)
        Me.Label_DI4_Zone.TabIndex = 62
        Me.Label_DI4_Zone.Text = "Zone"
        '
        'Label_DI4_Partition
        '
        Me.Label_DI4_Partition.AutoSize = True
        Me.Label_DI4_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI4_Partition.Location = New System.Drawing.Point(6, 78)
        Me.Label_DI4_Partition.Name = "Label_DI4_Partition"
        Me.Label_DI4_Partition.Size = New System.Drawing.Size(45, 13)
        Me.Label_DI4_Partition.TabIndex = 61
        Me.Label_DI4_Partition.Text = "Partition"
        '
        'Label_DI4_Type
        '
        Me.Label_DI4_Type.AutoSize = True
        Me.Label_DI4_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI4_Type.Location = New System.Drawing.Point(6, 50)
        Me.Label_DI4_Type.Name = "Label_DI4_Type"
        Me.Label_DI4_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_DI4_Type.TabIndex = 60
        Me.Label_DI4_Type.Text = "Type"
        '
        'CheckBox_DI4_SMS
        '
        Me.CheckBox_DI4_SMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_DI4_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_DI4_SMS.Location = New System.Drawing.Point(197, 75)
        Me.CheckBox_DI4_SMS.Name = "CheckBox_DI4_SMS"
        Me.CheckBox_DI4_SMS.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox_DI4_SMS.TabIndex = 5
        Me.CheckBox_DI4_SMS.Text = "SMS"
        Me.CheckBox_DI4_SMS.UseVisualStyleBackColor = True
        '
        'Label_DI4_Active_State
        '
        Me.Label_DI4_Active_State.AutoSize = True
        Me.Label_DI4_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI4_Active_State.Location = New System.Drawing.Point(6, 22)
        Me.Label_DI4_Active_State.Name = "Label_DI4_Active_State"
        Me.Label_DI4_Active_State.Size = New System.Drawing.Size(65, 13)
        Me.Label_DI4_Active_State.TabIndex = 58
        Me.Label_DI4_Active_State.Text = "Active State"
        '
        'ComboBox_DI4_Active_State
        '
        Me.ComboBox_DI4_Active_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI4_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI4_Active_State.FormattingEnabled = True
        Me.ComboBox_DI4_Active_State.Items.AddRange(New Object() {"N.O.", "N.C.", "Hardware AC", "Not Used"})
        Me.ComboBox_DI4_Active_State.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox_DI4_Active_State.Name = "ComboBox_DI4_Active_State"
        Me.ComboBox_DI4_Active_State.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI4_Active_State.TabIndex = 0
        '
        'GroupBox_DI5_Settings
        '
        Me.GroupBox_DI5_Settings.Controls.Add(Me.ComboBox_DI5_Type)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.TextBox_DI5_Type)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.TextBox_DI5_Partition)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.TextBox_DI5_Zone)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.Label_DI5_Zone)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.Label_DI5_Partition)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.Label_DI5_Type)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.CheckBox_DI5_SMS)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.Label_DI5_Active_State)
        Me.GroupBox_DI5_Settings.Controls.Add(Me.ComboBox_DI5_Active_State)
        Me.GroupBox_DI5_Settings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_DI5_Settings.Location = New System.Drawing.Point(231, 481)
        Me.GroupBox_DI5_Settings.Name = "GroupBox_DI5_Settings"
        Me.GroupBox_DI5_Settings.Size = New System.Drawing.Size(255, 106)
        Me.GroupBox_DI5_Settings.TabIndex = 7
        Me.GroupBox_DI5_Settings.TabStop = False
        Me.GroupBox_DI5_Settings.Text = "Digital Input 5 Settings"
        '
        'ComboBox_DI5_Type
        '
        Me.ComboBox_DI5_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI5_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI5_Type.FormattingEnabled = True
        Me.ComboBox_DI5_Type.Items.AddRange(New Object() {"110 - Fire Alarm", "120 - Panic Alarm", "130 - Burglary Alarm", "133 - 24 Hour Alarm", "137 - Tamper Alarm", "140 - General Alarm", "301 - AC Loss", "302 - Low System Battery", "309 - Battery Test Failure", "400 - Open/Close", "401 - Open/Close By User", "xxx - Custom Event Code"})
        Me.ComboBox_DI5_Type.Location = New System.Drawing.Point(98, 47)
        Me.ComboBox_DI5_Type.Name = "ComboBox_DI5_Type"
        Me.ComboBox_DI5_Type.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI5_Type.TabIndex = 1
        '
        'TextBox_DI5_Type
        '
        Me.TextBox_DI5_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI5_Type.Location = New System.Drawing.Point(57, 47)
        Me.TextBox_DI5_Type.MaxLength = 3
        Me.TextBox_DI5_Type.Name = "TextBox_DI5_Type"
        Me.TextBox_DI5_Type.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI5_Type.TabIndex = 2
        '
        'TextBox_DI5_Partition
        '
        Me.TextBox_DI5_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI5_Partition.Location = New System.Drawing.Point(57, 75)
        Me.TextBox_DI5_Partition.MaxLength = 2
        Me.TextBox_DI5_Partition.Name = "TextBox_DI5_Partition"
        Me.TextBox_DI5_Partition.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI5_Partition.TabIndex = 3
        '
        'TextBox_DI5_Zone
        '
        Me.TextBox_DI5_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox_DI5_Zone.Location = New System.Drawing.Point(136, 75)
        Me.TextBox_DI5_Zone.MaxLength = 3
        Me.TextBox_DI5_Zone.Name = "TextBox_DI5_Zone"
        Me.TextBox_DI5_Zone.Size = New System.Drawing.Size(27, 20)
        Me.TextBox_DI5_Zone.TabIndex = 4
        '
        'Label_DI5_Zone
        '
        Me.Label_DI5_Zone.AutoSize = True
        Me.Label_DI5_Zone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI5_Zone.Location = New System.Drawing.Point(98, 78)
        Me.Label_DI5_Zone.Name = "Label_DI5_Zone"
        Me.Label_DI5_Zone.Size = New System.Drawing.Size(32, 13)
        Me.Label_DI5_Zone.TabIndex = 62
        Me.Label_DI5_Zone.Text = "Zone"
        '
        'Label_DI5_Partition
        '
        Me.Label_DI5_Partition.AutoSize = True
        Me.Label_DI5_Partition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI5_Partition.Location = New System.Drawing.Point(6, 78)
        Me.Label_DI5_Partition.Name = "Label_DI5_Partition"
        Me.Label_DI5_Partition.Size = New System.Drawing.Size(45, 13)
        Me.Label_DI5_Partition.TabIndex = 61
        Me.Label_DI5_Partition.Text = "Partition"
        '
        'Label_DI5_Type
        '
        Me.Label_DI5_Type.AutoSize = True
        Me.Label_DI5_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI5_Type.Location = New System.Drawing.Point(6, 50)
        Me.Label_DI5_Type.Name = "Label_DI5_Type"
        Me.Label_DI5_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_DI5_Type.TabIndex = 60
        Me.Label_DI5_Type.Text = "Type"
        '
        'CheckBox_DI5_SMS
        '
        Me.CheckBox_DI5_SMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_DI5_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox_DI5_SMS.Location = New System.Drawing.Point(197, 75)
        Me.CheckBox_DI5_SMS.Name = "CheckBox_DI5_SMS"
        Me.CheckBox_DI5_SMS.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox_DI5_SMS.TabIndex = 5
        Me.CheckBox_DI5_SMS.Text = "SMS"
        Me.CheckBox_DI5_SMS.UseVisualStyleBackColor = True
        '
        'Label_DI5_Active_State
        '
        Me.Label_DI5_Active_State.AutoSize = True
        Me.Label_DI5_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_DI5_Active_State.Location = New System.Drawing.Point(6, 22)
        Me.Label_DI5_Active_State.Name = "Label_DI5_Active_State"
        Me.Label_DI5_Active_State.Size = New System.Drawing.Size(65, 13)
        Me.Label_DI5_Active_State.TabIndex = 58
        Me.Label_DI5_Active_State.Text = "Active State"
        '
        'ComboBox_DI5_Active_State
        '
        Me.ComboBox_DI5_Active_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DI5_Active_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox_DI5_Active_State.FormattingEnabled = True
        Me.ComboBox_DI5_Active_State.Items.AddRange(New Object() {"N.O.", "N.C.", "Hardware AC", "Not Used"})
        Me.ComboBox_DI5_Active_State.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox_DI5_Active_State.Name = "ComboBox_DI5_Active_State"
        Me.ComboBox_DI5_Active_State.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox_DI5_Active_State.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(711, 564)
        Me.ProgressBar1.MarqueeAnimationSpeed = 0
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(245, 23)
        Me.ProgressBar1.TabIndex = 66
        Me.ProgressBar1.Visible = False
        '
        'Form_Programmer_GPRS_DalsaTia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(962, 638)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox_DI5_Settings)
        Me.Controls.Add(Me.GroupBox_DI4_Settings)
        Me.Controls.Add(Me.GroupBox_DI3_Settings)
        Me.Controls.Add(Me.GroupBox_DI2_Settings)
        Me.Controls.Add(Me.GroupBox_SMS_Settings)
        Me.Controls.Add(Me.GroupBox_GPRS_Settings)
        Me.Controls.Add(Me.GroupBox_Server2_Settings)
        Me.Controls.Add(Me.GroupBox_Server1_Settings)
        Me.Controls.Add(Me.GroupBox_Status)
        Me.Controls.Add(Me.GroupBox_General_Settings)
        Me.Controls.Add(Me.Button_Read_Setttings)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button_Write_Settings_whit_Password)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button_Write_Settings)
        Me.Controls.Add(Me.GroupBox_DI1_Settings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Programmer_GPRS_DalsaTia"
        Me.Text = "Programmer GPRS DalsaTia"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox_DI1_Settings.ResumeLayout(False)
        Me.GroupBox_DI1_Settings.PerformLayout()
        Me.GroupBox_Status.ResumeLayout(False)
        Me.GroupBox_Status.PerformLayout()
        Me.ContextMenuStrip_GPRS_Status.ResumeLayout(False)
        Me.GroupBox_General_Settings.ResumeLayout(False)
        Me.GroupBox_General_Settings.PerformLayout()
        Me.GroupBox_Server1_Settings.ResumeLayout(False)
        Me.GroupBox_Server1_Settings.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox_Server2_Settings.ResumeLayout(False)
        Me.GroupBox_Server2_Settings.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox_GPRS_Settings.ResumeLayout(False)
        Me.GroupBox_GPRS_Settings.PerformLayout()
        Me.GroupBox_SMS_Settings.ResumeLayout(False)
        Me.GroupBox_SMS_Settings.PerformLayout()
        Me.GroupBox_DI2_Settings.ResumeLayout(False)
        Me.GroupBox_DI2_Settings.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_DI3_Settings.ResumeLayout(False)
        Me.GroupBox_DI3_Settings.PerformLayout()
        Me.GroupBox_DI4_Settings.ResumeLayout(False)
        Me.GroupBox_DI4_Settings.PerformLayout()
        Me.GroupBox_DI5_Settings.ResumeLayout(False)
        Me.GroupBox_DI5_Settings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

''' <summary>
''' Checks how the main form's controls enable, disable and fill one another: server enable, backup
''' and address kind; each digital input's active state and type; the SMS mode; and the protocol's
''' hold on the system choice. Each test starts the form fresh with default settings and changes
''' controls directly, asserting the resulting state at once, since these rules take effect
''' synchronously. It also opens the About box and closes it.
''' </summary>
Public Class FormRulesTests
    Inherits FormTest

    <Fact>
    Public Sub ServerEnableBackupAndAddressKindEnableTheirFields()
        Dim Main = Start()
        Assert.False(Main.TextBox_Server1_IP.Enabled)
        Assert.False(Main.CheckBox_Server1_Backup_Enable.Enabled)

        Main.CheckBox_Server1_Enable.Checked = True
        Assert.True(Main.TextBox_Server1_IP.Enabled)
        Assert.False(Main.TextBox_Server1_Domain.Enabled)
        Assert.True(Main.CheckBox_Server1_Backup_Enable.Enabled)
        ' The backup address stays off until its own enable box is checked, even while the server
        ' is on.
        Assert.False(Main.TextBox_Server1_Backup_IP.Enabled)

        Main.RadioButton_Server1_Domain.Checked = True
        Main.CheckBox_Server1_Backup_Enable.Checked = True
        Assert.False(Main.TextBox_Server1_IP.Enabled)
        Assert.True(Main.TextBox_Server1_Domain.Enabled)
        ' The IP radio button is selected by default, so enabling the backup opens its IP box
        ' rather than its domain box.
        Assert.True(Main.TextBox_Server1_Backup_IP.Enabled)
        Assert.False(Main.TextBox_Server1_Backup_Domain.Enabled)

        ' Turning the server off turns its backup off too, but keeps the choices for later.
        Main.CheckBox_Server1_Enable.Checked = False
        Assert.False(Main.TextBox_Server1_Domain.Enabled)
        Assert.False(Main.TextBox_Server1_Backup_IP.Enabled)
        Main.CheckBox_Server1_Enable.Checked = True
        Assert.True(Main.TextBox_Server1_Domain.Enabled)
        ' Turning the server back on brings back the domain choice and the backup it had before.
        Assert.True(Main.TextBox_Server1_Backup_IP.Enabled)

        Main.CheckBox_Server2_Enable.Checked = True
        Main.CheckBox_Server2_Backup_Enable.Checked = True
        Main.RadioButton_Server2_Backup_Domain.Checked = True
        Assert.True(Main.TextBox_Server2_IP.Enabled)
        Assert.True(Main.TextBox_Server2_Backup_Domain.Enabled)
        Assert.False(Main.TextBox_Server2_Backup_IP.Enabled)
    End Sub

    <Fact>
    Public Sub DigitalInputActiveStateAndTypeEnableAndFillTheirFields()
        Dim Main = Start()
        Main.ComboBox_DI3_Active_State.SelectedIndex = 0
        ' Setting an active state enables the input's type and partition fields.
        Assert.True(Main.ComboBox_DI3_Type.Enabled)
        Assert.True(Main.TextBox_DI3_Partition.Enabled)

        Main.ComboBox_DI3_Type.SelectedIndex = 0
        ' A type from the list fills in its fixed code and locks the code box; at index 11 the
        ' code box stays free for typing.
        Assert.Equal("110", Main.TextBox_DI3_Type.Text)
        Assert.False(Main.TextBox_DI3_Type.Enabled)
        Main.ComboBox_DI3_Type.SelectedIndex = 11
        Assert.True(Main.TextBox_DI3_Type.Enabled)

        ' Hardware AC fixes the type to 301 - AC Loss.
        Main.ComboBox_DI3_Active_State.SelectedIndex = 2
        ' Choosing this state forces the type to index 6 and locks the choice, while the zone
        ' stays editable.
        Assert.Equal(6, Main.ComboBox_DI3_Type.SelectedIndex)
        Assert.Equal("301", Main.TextBox_DI3_Type.Text)
        Assert.False(Main.ComboBox_DI3_Type.Enabled)
        Assert.True(Main.TextBox_DI3_Zone.Enabled)

        Main.ComboBox_DI3_Active_State.SelectedIndex = 3
        ' State 3 disables the input's remaining fields, including its labels.
        Assert.False(Main.TextBox_DI3_Zone.Enabled)
        Assert.False(Main.Label_DI3_Type.Enabled)
    End Sub

    <Fact>
    Public Sub SmsModeEnablesNumbersAndInputSmsBoxes()
        Dim Main = Start()
        ' DI1 is made active, so the SMS mode alone decides whether its SMS box is enabled.
        Main.ComboBox_DI1_Active_State.SelectedIndex = 0
        Assert.False(Main.TextBox_SMS_Num1.Enabled)
        Assert.False(Main.CheckBox_DI1_SMS.Enabled)

        ' SMS mode 1 enables the numbers only; mode 2 also enables the SMS box for each input, and
        ' DI5 is still at its start state, so its box stays off.
        Main.ComboBox_SMS_Type.SelectedIndex = 1
        Assert.True(Main.TextBox_SMS_Num5.Enabled)
        Assert.False(Main.CheckBox_DI1_SMS.Enabled)

        Main.ComboBox_SMS_Type.SelectedIndex = 2
        Assert.True(Main.CheckBox_DI1_SMS.Enabled)
        Assert.False(Main.CheckBox_DI5_SMS.Enabled)
    End Sub

    <Fact>
    Public Sub AdemcoContactIdDisablesSystem()
        Dim Main = Start()
        ' Protocol index 0, the default, keeps the system choice disabled; every other index
        ' enables it.
        Assert.False(Main.ComboBox_System_m.Enabled)
        Main.ComboBox_Protocol_m.SelectedIndex = 1
        Assert.True(Main.ComboBox_System_m.Enabled)
        Main.ComboBox_Protocol_m.SelectedIndex = 0
        Assert.False(Main.ComboBox_System_m.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndOkClosesIt()
        Dim Main = Start()
        Main.AboutToolStripMenuItem.PerformClick()
        Dim About As AboutBox = Program.Forms.AboutBox
        Assert.True(About.Visible)
        Assert.Equal("Programmer GPRS DalsaTia", About.Label_ProductName.Text)
        Assert.Equal("Version 1.0.0.0", About.Label_Version.Text)
        About.Button_OK.PerformClick()
        ' OK disposes the About box rather than just hiding it, so Program.Forms creates a new one
        ' the next time.
        Assert.True(About.IsDisposed)
    End Sub

End Class

''' <summary>
''' Covers saving and opening setting files. Save validates the fields, writes them one per line
''' after a title line, and refuses invalid data by marking the fields red. Open checks the title
''' and fills every field back. Each file name is queued in Answerer before the menu click, because
''' the file dialog opens modally during that click. The count of message boxes also counts the "not
''' found" box that Start raises.
''' </summary>
Public Class FileTests
    Inherits FormTest

    <Fact>
    Public Sub SaveChecksThePaddedFieldsAndWritesThemLineByLine()
        Dim Main = Start()
        ' Both values are short and lowercase, to show that saving pads them with leading zeros
        ' and converts them to uppercase.
        Main.TextBox_Account_Number_m.Text = "5b"
        Main.TextBox_DI1_Zone.Text = "7"
        Dim Saved As String = Path.Combine(Work, "valid.pgl1")
        Boxes.Files.Enqueue(Saved)
        Main.SaveToolStripMenuItem.PerformClick()

        Dim Lines As String() = File.ReadAllLines(Saved)
        Assert.Equal("Programmer GPRS DalsaTia", Lines(0))
        Assert.Equal("005B", Lines(3))
        Assert.Equal("007", Lines(20))
        ' The file always has the same number of lines, 70, with each field at a fixed line, such
        ' as the account at index 3 and DI1's zone at index 20.
        Assert.Equal(70, Lines.Length)
    End Sub

    <Fact>
    Public Sub SaveRefusesInvalidFieldsAndMarksThemRed()
        Dim Main = Start()
        Main.TextBox_Account_Number_m.Text = "A5"
        Dim Refused As String = Path.Combine(Work, "account.pgl1")
        Boxes.Files.Enqueue(Refused)
        Main.SaveToolStripMenuItem.PerformClick()
        ' The name was queued but the dialog is not expected to open, since the file is never
        ' written.
        Assert.Equal("Fields marked in red contain invalid data!", Boxes.Messages.Last())
        Assert.Equal(Drawing.Color.Red, Main.TextBox_Account_Number_m.ForeColor)
        Assert.Equal(Drawing.Color.Red, Main.Label_Account_Number_m.ForeColor)

        ' LARS takes an account ending in A-J; the IP of a server on IP must be four numbers of 0-255.
        Main.ComboBox_Protocol_m.SelectedIndex = 1
        Main.TextBox_Account_Number_m.Text = "12A"
        Main.TextBox_Server1_IP.Text = "300.1.1.1"
        Main.SaveToolStripMenuItem.PerformClick()
        ' With LARS selected, "12A" passes, so the account loses its red colour while the bad IP
        ' and its radio button turn red.
        Assert.Equal(Drawing.SystemColors.WindowText, Main.TextBox_Account_Number_m.ForeColor)
        Assert.Equal(Drawing.Color.Red, Main.TextBox_Server1_IP.ForeColor)
        Assert.Equal(Drawing.Color.Red, Main.RadioButton_Server1_IP.ForeColor)
        ' Three boxes: the "not found" box from Start and one refusal for each of the two saves.
        Assert.Equal(3, Boxes.Messages.Count)
        Assert.False(File.Exists(Refused))
    End Sub

    <Fact>
    Public Sub OpenFillsEveryFieldBackAndRefusesAnotherFormat()
        Dim Main = Start()
        Main.ComboBox_Protocol_m.SelectedIndex = 1
        Main.ComboBox_System_m.SelectedIndex = 2
        Main.TextBox_Account_Number_m.Text = "12A"
        Main.TextBox_GPRS_APN.Text = "internet.example"
        Main.ComboBox_SMS_Type.SelectedIndex = 3
        Main.TextBox_SMS_Num2.Text = "+359888123456"
        Main.ComboBox_DI4_Active_State.SelectedIndex = 1
        Main.CheckBox_Server2_Enable.Checked = True
        Main.RadioButton_Server2_Domain.Checked = True
        Main.TextBox_Server2_Domain.Text = "alarm.example"
        Dim First As String = Path.Combine(Work, "first.pgl1")
        Dim Again As String = Path.Combine(Work, "again.pgl1")
        Boxes.Files.Enqueue(First)
        Main.SaveToolStripMenuItem.PerformClick()

        ' LastWrittenSettings resets the fields to the stored settings, which FormTest reset to
        ' their defaults, so the open below has real work to do.
        Main.LastWrittenSettingsToolStripMenuItem.PerformClick()
        Assert.Equal("", Main.TextBox_GPRS_APN.Text)
        Boxes.Files.Enqueue(First)
        Main.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("alarm.example", Main.TextBox_Server2_Domain.Text)
        Boxes.Files.Enqueue(Again)
        Main.SaveToolStripMenuItem.PerformClick()
        ' Saving right after opening gives an identical file, so every field is read back.
        Assert.Equal(File.ReadAllLines(First), File.ReadAllLines(Again))
        ' The only box is the one from Start, so neither save nor open complained.
        Assert.Single(Boxes.Messages)

        Dim Other As String = Path.Combine(Work, "other.pgl1")
        ' The title line differs, so Open refuses the file and leaves the fields as they were.
        File.WriteAllLines(Other, {"Another Programmer", "1"})
        Boxes.Files.Enqueue(Other)
        Main.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("Error File Format !", Boxes.Messages.Last())
        Assert.Equal("internet.example", Main.TextBox_GPRS_APN.Text)
    End Sub

    <Fact>
    Public Sub LastWrittenSettingsBringsBackWhatMySettingsHold()
        ' Settings are changed and saved before Start because the FormTest constructor has just
        ' reset them to their defaults.
        Settings.Default.APN = "apn.example"
        Settings.Default.DI_2_ActiveState = 3
        Settings.Default.Save()
        Dim Main = Start()
        Main.TextBox_GPRS_APN.Text = "changed"
        Main.ComboBox_DI2_Active_State.SelectedIndex = 0
        Main.LastWrittenSettingsToolStripMenuItem.PerformClick()
        Assert.Equal("apn.example", Main.TextBox_GPRS_APN.Text)
        Assert.Equal(3, Main.ComboBox_DI2_Active_State.SelectedIndex)
    End Sub

End Class

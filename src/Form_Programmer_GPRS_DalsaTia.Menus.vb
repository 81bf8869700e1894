Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports System.Int32

Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form


    Private Sub WriteSettings()
        ' SelectedIndex is -1 when nothing is selected, so -1 can be stored here as well as a
        ' valid item index.
        My.Settings.Protocol = ComboBox_Protocol_m.SelectedIndex
        My.Settings.System = ComboBox_System_m.SelectedIndex
        My.Settings.Account_Number = TextBox_Account_Number_m.Text

        ' The PIN, PUK, APN user name and password are copied as plain text, exactly as they
        ' appear in the text boxes.
        My.Settings.PIN = TextBox_GPRS_PIN.Text
        My.Settings.PUK = TextBox_GPRS_PUK.Text
        My.Settings.APN = TextBox_GPRS_APN.Text
        My.Settings.APN_Username = TextBox_GPRS_APN_Username.Text
        My.Settings.APN_Password = TextBox_GPRS_APN_Password.Text
        ' These two flags and the SMS mode index are stored with the five SMS numbers that follow,
        ' and all five slots are written even when some are empty.
        My.Settings.ResetBySMS = CheckBox_SMS_Reset.Checked
        My.Settings.SendSMSonRestore = CheckBox_SMS_Restore_Report.Checked
        My.Settings.SMSmode = ComboBox_SMS_Type.SelectedIndex
        My.Settings.SMS_Number_1 = TextBox_SMS_Num1.Text
        My.Settings.SMS_Number_2 = TextBox_SMS_Num2.Text
        My.Settings.SMS_Number_3 = TextBox_SMS_Num3.Text
        My.Settings.SMS_Number_4 = TextBox_SMS_Num4.Text
        My.Settings.SMS_Number_5 = TextBox_SMS_Num5.Text

        ' Each of the five digital inputs stores the same five values: active state index, type,
        ' partition, zone and SMS flag. A new input or field therefore needs matching settings
        ' entries and matching changes in both the open and save handlers.
        My.Settings.DI_1_ActiveState = ComboBox_DI1_Active_State.SelectedIndex
        My.Settings.DI_1_Type = TextBox_DI1_Type.Text
        My.Settings.DI_1_Partition = TextBox_DI1_Partition.Text
        My.Settings.DI_1_Zone = TextBox_DI1_Zone.Text
        My.Settings.DI_1_SMS = CheckBox_DI1_SMS.Checked

        My.Settings.DI_2_ActiveState = ComboBox_DI2_Active_State.SelectedIndex
        My.Settings.DI_2_Type = TextBox_DI2_Type.Text
        My.Settings.DI_2_Partition = TextBox_DI2_Partition.Text
        My.Settings.DI_2_Zone = TextBox_DI2_Zone.Text
        My.Settings.DI_2_SMS = CheckBox_DI2_SMS.Checked

        My.Settings.DI_3_ActiveState = ComboBox_DI3_Active_State.SelectedIndex
        My.Settings.DI_3_Type = TextBox_DI3_Type.Text
        My.Settings.DI_3_Partition = TextBox_DI3_Partition.Text
        My.Settings.DI_3_Zone = TextBox_DI3_Zone.Text
        My.Settings.DI_3_SMS = CheckBox_DI3_SMS.Checked

        My.Settings.DI_4_ActiveState = ComboBox_DI4_Active_State.SelectedIndex
        My.Settings.DI_4_Type = TextBox_DI4_Type.Text
        My.Settings.DI_4_Partition = TextBox_DI4_Partition.Text
        My.Settings.DI_4_Zone = TextBox_DI4_Zone.Text
        My.Settings.DI_4_SMS = CheckBox_DI4_SMS.Checked

        My.Settings.DI_5_ActiveState = ComboBox_DI5_Active_State.SelectedIndex
        My.Settings.DI_5_Type = TextBox_DI5_Type.Text
        My.Settings.DI_5_Partition = TextBox_DI5_Partition.Text
        My.Settings.DI_5_Zone = TextBox_DI5_Zone.Text
        My.Settings.DI_5_SMS = CheckBox_DI5_SMS.Checked

        ' Both radio buttons of each pair are stored separately rather than as one choice, for the
        ' main address and again for the backup address.
        My.Settings.Server_1_Radio_IP = RadioButton_Server1_IP.Checked
        My.Settings.Server_1_Radio_Domain = RadioButton_Server1_Domain.Checked
        My.Settings.Server_1_IP = TextBox_Server1_IP.Text
        My.Settings.Server_1_Domain = TextBox_Server1_Domain.Text
        My.Settings.Server_1_Port = TextBox_Server1_Port.Text
        My.Settings.Server_1_Test_Period = TextBox_Server1_Test_Period.Text
        My.Settings.Server_1_Test_Period_Q = ComboBox_Server1_Test_Period_Qualifier.SelectedIndex
        My.Settings.Server_1_Backup_Radio_IP = RadioButton_Server1_Backup_IP.Checked
        My.Settings.Server_1_Backup_Radio_Domain = RadioButton_Server1_Backup_Domain.Checked
        My.Settings.Server_1_Backup_IP = TextBox_Server1_Backup_IP.Text
        My.Settings.Server_1_Backup_Domain = TextBox_Server1_Backup_Domain.Text
        My.Settings.Server_1_Backup_Port = TextBox_Server1_Backup_Port.Text
        My.Settings.Server_1_Backup_Enable = CheckBox_Server1_Backup_Enable.Checked
        My.Settings.Server_1_Enable = CheckBox_Server1_Enable.Checked

        My.Settings.Server_2_Radio_IP = RadioButton_Server2_IP.Checked
        My.Settings.Server_2_Radio_Domain = RadioButton_Server2_Domain.Checked
        My.Settings.Server_2_IP = TextBox_Server2_IP.Text
        My.Settings.Server_2_Domain = TextBox_Server2_Domain.Text
        My.Settings.Server_2_Port = TextBox_Server2_Port.Text
        My.Settings.Server_2_Test_Period = TextBox_Server2_Test_Period.Text
        My.Settings.Server_2_Test_Period_Q = ComboBox_Server2_Test_Period_Qualifier.SelectedIndex
        My.Settings.Server_2_Backup_Radio_IP = RadioButton_Server2_Backup_IP.Checked
        My.Settings.Server_2_Backup_Radio_Domain = RadioButton_Server2_Backup_Domain.Checked
        My.Settings.Server_2_Backup_IP = TextBox_Server2_Backup_IP.Text
        My.Settings.Server_2_Backup_Domain = TextBox_Server2_Backup_Domain.Text
        My.Settings.Server_2_Backup_Port = TextBox_Server2_Backup_Port.Text
        My.Settings.Server_2_Backup_Enable = CheckBox_Server2_Backup_Enable.Checked
        My.Settings.Server_2_Enable = CheckBox_Server2_Enable.Checked

    End Sub

    ''' <summary>
    ''' Loads a configuration file into the form. The file is plain text with one value per line: a
    ''' first line that must equal Me.ProductName, then 69 values read by position in exactly the
    ''' order SaveToolStripMenuItem_Click writes them. Adding, removing or reordering a field in one
    ''' handler without the other shifts every later value. For example, dropping the PUK line from
    ''' the save puts the APN text into the PUK box.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            With OpenFileDialog1


                ' The dialog starts in a fixed subfolder of the user's Documents folder. Clearing
                ' FileName keeps an earlier choice from being offered again.
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Brirobex-bg Programmer_GPRS_DALSATIA"
                .FileName = ""

                .AddExtension = True
                ' With CheckFileExists and CheckPathExists set, the dialog returns OK only for a
                ' path that exists.
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "pgl1"

                .DereferenceLinks = True
                .Filter = "Programmer GPRS DalsaTia files (*.pgl1)|*.pgl1"
                .FilterIndex = 1
                .Multiselect = False
                ' RestoreDirectory makes the dialog put the process's current directory back when
                ' it closes, so relative paths used elsewhere still point where they did.
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .ReadOnlyChecked = False
                .Title = "Select a file to open"
                .ValidateNames = True

                ' Cancelling the dialog skips everything below and leaves the form unchanged.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try

                        ' The Using block disposes the reader on every way out of it, including an
                        ' exception thrown partway through the reads.
                        Using sr As New System.IO.StreamReader(.FileName)
                            ' The header line is the only format check. A file whose first line
                            ' differs from the product name is refused with a message, and no
                            ' control is changed. ProductName comes from the running assembly, so
                            ' a file saved under a different product name is refused too.
                            If sr.ReadLine <> Me.ProductName Then
                                MsgBox("Error File Format !", MsgBoxStyle.Critical)
                            Else


                                ' Numeric lines go through CInt and are assigned as SelectedIndex.
                                ' A saved -1 clears the selection. A value past the end of the
                                ' combo's item list throws ArgumentOutOfRangeException, which the
                                ' outer handler reports. Controls assigned before the failing line
                                ' keep their new values, so a bad file can leave the form partly
                                ' loaded.
                                ComboBox_Protocol_m.SelectedIndex = CInt(sr.ReadLine())
                                ComboBox_System_m.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_Account_Number_m.Text = sr.ReadLine()

                                TextBox_GPRS_PIN.Text = sr.ReadLine()
                                TextBox_GPRS_PUK.Text = sr.ReadLine()
                                TextBox_GPRS_APN.Text = sr.ReadLine()
                                TextBox_GPRS_APN_Username.Text = sr.ReadLine()
                                TextBox_GPRS_APN_Password.Text = sr.ReadLine()
                                ' Boolean lines hold the text WriteLine produced for a Boolean,
                                ' True or False, and CBool turns that text back into the value.
                                CheckBox_SMS_Reset.Checked = CBool(sr.ReadLine)
                                CheckBox_SMS_Restore_Report.Checked = CBool(sr.ReadLine)
                                ComboBox_SMS_Type.SelectedIndex = CInt(sr.ReadLine)
                                TextBox_SMS_Num1.Text = sr.ReadLine()
                                TextBox_SMS_Num2.Text = sr.ReadLine()
                                TextBox_SMS_Num3.Text = sr.ReadLine()
                                TextBox_SMS_Num4.Text = sr.ReadLine()
                                TextBox_SMS_Num5.Text = sr.ReadLine()

                                ' Each input block is read in the fixed order active state, type,
                                ' partition, zone, SMS flag, the same order WriteSettings and the
                                ' save handler use.
                                ComboBox_DI1_Active_State.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_DI1_Type.Text = sr.ReadLine()
                                TextBox_DI1_Partition.Text = sr.ReadLine()
                                TextBox_DI1_Zone.Text = sr.ReadLine()
                                CheckBox_DI1_SMS.Checked = CBool(sr.ReadLine)

                                ComboBox_DI2_Active_State.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_DI2_Type.Text = sr.ReadLine()
                                TextBox_DI2_Partition.Text = sr.ReadLine()
                                TextBox_DI2_Zone.Text = sr.ReadLine()
                                CheckBox_DI2_SMS.Checked = CBool(sr.ReadLine)

                                ComboBox_DI3_Active_State.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_DI3_Type.Text = sr.ReadLine()
                                TextBox_DI3_Partition.Text = sr.ReadLine()
                                TextBox_DI3_Zone.Text = sr.ReadLine()
                                CheckBox_DI3_SMS.Checked = CBool(sr.ReadLine)

                                ComboBox_DI4_Active_State.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_DI4_Type.Text = sr.ReadLine()
                                TextBox_DI4_Partition.Text = sr.ReadLine()
                                TextBox_DI4_Zone.Text = sr.ReadLine()
                                CheckBox_DI4_SMS.Checked = CBool(sr.ReadLine)

                                ComboBox_DI5_Active_State.SelectedIndex = CInt(sr.ReadLine())
                                TextBox_DI5_Type.Text = sr.ReadLine()
                                TextBox_DI5_Partition.Text = sr.ReadLine()
                                TextBox_DI5_Zone.Text = sr.ReadLine()
                                CheckBox_DI5_SMS.Checked = CBool(sr.ReadLine)

                                ' Radio states are restored one at a time from the file. Each
                                ' change of Checked raises that control's change event, so any
                                ' attached handlers run while later fields still hold their old
                                ' values.
                                RadioButton_Server1_IP.Checked = CBool(sr.ReadLine)
                                RadioButton_Server1_Domain.Checked = CBool(sr.ReadLine)
                                TextBox_Server1_IP.Text = sr.ReadLine()
                                TextBox_Server1_Domain.Text = sr.ReadLine()
                                TextBox_Server1_Port.Text = sr.ReadLine()
                                TextBox_Server1_Test_Period.Text = sr.ReadLine()
                                ComboBox_Server1_Test_Period_Qualifier.SelectedIndex = CInt(sr.ReadLine())
                                RadioButton_Server1_Backup_IP.Checked = CBool(sr.ReadLine)
                                RadioButton_Server1_Backup_Domain.Checked = CBool(sr.ReadLine)
                                TextBox_Server1_Backup_IP.Text = sr.ReadLine()
                                TextBox_Server1_Backup_Domain.Text = sr.ReadLine()
                                TextBox_Server1_Backup_Port.Text = sr.ReadLine()
                                CheckBox_Server1_Backup_Enable.Checked = CBool(sr.ReadLine)
                                CheckBox_Server1_Enable.Checked = CBool(sr.ReadLine)

                                RadioButton_Server2_IP.Checked = CBool(sr.ReadLine)
                                RadioButton_Server2_Domain.Checked = CBool(sr.ReadLine)
                                TextBox_Server2_IP.Text = sr.ReadLine()
                                TextBox_Server2_Domain.Text = sr.ReadLine()
                                TextBox_Server2_Port.Text = sr.ReadLine()
                                TextBox_Server2_Test_Period.Text = sr.ReadLine()
                                ComboBox_Server2_Test_Period_Qualifier.SelectedIndex = CInt(sr.ReadLine())
                                RadioButton_Server2_Backup_IP.Checked = CBool(sr.ReadLine)
                                RadioButton_Server2_Backup_Domain.Checked = CBool(sr.ReadLine)
                                TextBox_Server2_Backup_IP.Text = sr.ReadLine()
                                TextBox_Server2_Backup_Domain.Text = sr.ReadLine()
                                TextBox_Server2_Backup_Port.Text = sr.ReadLine()
                                CheckBox_Server2_Backup_Enable.Checked = CBool(sr.ReadLine)
                                CheckBox_Server2_Enable.Checked = CBool(sr.ReadLine)

                                ' Settings_Chk is called only after all values are in place, so it
                                ' sees the complete loaded state. Its result is not used here, and
                                ' the loaded values stay in the form whatever it returns.
                                Settings_Chk()

                            End If
                            sr.Close()


                        End Using

                    Catch ex As Exception
                        ' The inner handler passes any read or conversion error up to the outer
                        ' Catch, so it is shown as a message and does not escape the click
                        ' handler.
                        Throw ex
                    End Try
                End If
            End With
        Catch ex As Exception
            ' Any failure, whether from the dialog, the file read or a conversion, ends here as a
            ' message box titled with the form's caption.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub


    ''' <summary>
    ''' Saves the form to a text file in the layout OpenToolStripMenuItem_Click reads: the product
    ''' name line first, then one line per field in a fixed order. Settings_Chk must return True
    ''' first. Otherwise the handler returns before any dialog is shown, and nothing is written.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If Not Settings_Chk() Then
            Exit Sub
        End If
        Try

            With SaveFileDialog1

                ' The dialog opens in the same Documents subfolder the open handler uses, so saved
                ' files are offered again by default.
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Brirobex-bg Programmer_GPRS_DALSATIA"

                .FileName = ""

                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' OverwritePrompt asks for confirmation when the chosen file already exists. The
                ' StreamWriter then replaces the file's contents rather than appending to them.
                .OverwritePrompt = True
                .ValidateNames = True
                .ShowHelp = False
                .DefaultExt = "pgl1"
                ' This second assignment replaces the empty name set above, so the dialog is
                ' prefilled with the current value of filename.
                .FileName = filename
                .Filter = "Programmer GPRS DalsaTia files (*.pgl1)|*.pgl1"
                .FilterIndex = 1

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Using sw As New System.IO.StreamWriter(.FileName)
                        ' Write a string to the file.
                        sw.WriteLine(Me.ProductName)
                        ' SelectedIndex is written as an integer and may be -1 when nothing is
                        ' selected. The open handler restores -1 as an empty selection.
                        sw.WriteLine(ComboBox_Protocol_m.SelectedIndex)
                        sw.WriteLine(ComboBox_System_m.SelectedIndex)
                        sw.WriteLine(TextBox_Account_Number_m.Text)

                        sw.WriteLine(TextBox_GPRS_PIN.Text)
                        sw.WriteLine(TextBox_GPRS_PUK.Text)
                        sw.WriteLine(TextBox_GPRS_APN.Text)
                        sw.WriteLine(TextBox_GPRS_APN_Username.Text)
                        sw.WriteLine(TextBox_GPRS_APN_Password.Text)
                        sw.WriteLine(CheckBox_SMS_Reset.Checked)
                        sw.WriteLine(CheckBox_SMS_Restore_Report.Checked)
                        sw.WriteLine(ComboBox_SMS_Type.SelectedIndex)
                        sw.WriteLine(TextBox_SMS_Num1.Text)
                        sw.WriteLine(TextBox_SMS_Num2.Text)
                        sw.WriteLine(TextBox_SMS_Num3.Text)
                        sw.WriteLine(TextBox_SMS_Num4.Text)
                        sw.WriteLine(TextBox_SMS_Num5.Text)

                        ' Each input is written as active state, type, partition, zone and SMS
                        ' flag. This order must stay identical to the reads in the open handler.
                        sw.WriteLine(ComboBox_DI1_Active_State.SelectedIndex)
                        sw.WriteLine(TextBox_DI1_Type.Text)
                        sw.WriteLine(TextBox_DI1_Partition.Text)
                        sw.WriteLine(TextBox_DI1_Zone.Text)
                        sw.WriteLine(CheckBox_DI1_SMS.Checked)

                        sw.WriteLine(ComboBox_DI2_Active_State.SelectedIndex)
                        sw.WriteLine(TextBox_DI2_Type.Text)
                        sw.WriteLine(TextBox_DI2_Partition.Text)
                        sw.WriteLine(TextBox_DI2_Zone.Text)
                        sw.WriteLine(CheckBox_DI2_SMS.Checked)

                        sw.WriteLine(ComboBox_DI3_Active_State.SelectedIndex)
                        sw.WriteLine(TextBox_DI3_Type.Text)
                        sw.WriteLine(TextBox_DI3_Partition.Text)
                        sw.WriteLine(TextBox_DI3_Zone.Text)
                        sw.WriteLine(CheckBox_DI3_SMS.Checked)

                        sw.WriteLine(ComboBox_DI4_Active_State.SelectedIndex)
                        sw.WriteLine(TextBox_DI4_Type.Text)
                        sw.WriteLine(TextBox_DI4_Partition.Text)
                        sw.WriteLine(TextBox_DI4_Zone.Text)
                        sw.WriteLine(CheckBox_DI4_SMS.Checked)


                        sw.WriteLine(ComboBox_DI5_Active_State.SelectedIndex)
                        sw.WriteLine(TextBox_DI5_Type.Text)
                        sw.WriteLine(TextBox_DI5_Partition.Text)
                        sw.WriteLine(TextBox_DI5_Zone.Text)
                        sw.WriteLine(CheckBox_DI5_SMS.Checked)

                        sw.WriteLine(RadioButton_Server1_IP.Checked)
                        sw.WriteLine(RadioButton_Server1_Domain.Checked)
                        sw.WriteLine(TextBox_Server1_IP.Text)
                        sw.WriteLine(TextBox_Server1_Domain.Text)
                        sw.WriteLine(TextBox_Server1_Port.Text)
                        sw.WriteLine(TextBox_Server1_Test_Period.Text)
                        ' The test period number is written as raw text, and its unit choice is
                        ' written separately as a combo index.
                        sw.WriteLine(ComboBox_Server1_Test_Period_Qualifier.SelectedIndex)
                        sw.WriteLine(RadioButton_Server1_Backup_IP.Checked)
                        sw.WriteLine(RadioButton_Server1_Backup_Domain.Checked)
                        sw.WriteLine(TextBox_Server1_Backup_IP.Text)
                        sw.WriteLine(TextBox_Server1_Backup_Domain.Text)
                        sw.WriteLine(TextBox_Server1_Backup_Port.Text)
                        sw.WriteLine(CheckBox_Server1_Backup_Enable.Checked)
                        sw.WriteLine(CheckBox_Server1_Enable.Checked)

                        sw.WriteLine(RadioButton_Server2_IP.Checked)
                        sw.WriteLine(RadioButton_Server2_Domain.Checked)
                        sw.WriteLine(TextBox_Server2_IP.Text)
                        sw.WriteLine(TextBox_Server2_Domain.Text)
                        sw.WriteLine(TextBox_Server2_Port.Text)
                        sw.WriteLine(TextBox_Server2_Test_Period.Text)
                        sw.WriteLine(ComboBox_Server2_Test_Period_Qualifier.SelectedIndex)
                        sw.WriteLine(RadioButton_Server2_Backup_IP.Checked)
                        sw.WriteLine(RadioButton_Server2_Backup_Domain.Checked)
                        sw.WriteLine(TextBox_Server2_Backup_IP.Text)
                        sw.WriteLine(TextBox_Server2_Backup_Domain.Text)
                        sw.WriteLine(TextBox_Server2_Backup_Port.Text)
                        sw.WriteLine(CheckBox_Server2_Backup_Enable.Checked)
                        ' This is the 69th value after the header line, and the open handler reads
                        ' exactly this many lines.
                        sw.WriteLine(CheckBox_Server2_Enable.Checked)
                        ' When the code exits the using block,
                        ' the StreamWriter is disposed and the file is closed.
                        sw.Close()
                    End Using


                End If
            End With

        Catch ex As Exception
            ' Errors from the dialog or from writing the file are shown as a message box titled
            ' with the form's caption.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub
    ''' <summary>
    ''' Hands the whole job to ReadSettings, with no file dialog or check of its own.
    ''' </summary>
    Private Sub LastWrittenSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastWrittenSettingsToolStripMenuItem.Click
        ReadSettings()

    End Sub

    ''' <summary>
    ''' PerformClick raises the button's Click event, so the menu item runs the same handler as the
    ''' button. It does nothing while the button cannot be selected, for example when it is disabled
    ''' or hidden.
    ''' </summary>
    Private Sub ReadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadSettingsToolStripMenuItem.Click
        Button_Read_Setttings.PerformClick()
    End Sub

    Private Sub WriteSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteSettingsToolStripMenuItem.Click
        Button_Write_Settings.PerformClick()
    End Sub

    ''' <summary>
    ''' Forwards to its button in the same way, so enabling or disabling that button also governs
    ''' this menu command.
    ''' </summary>
    Private Sub WriteSettingsWhitPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteSettingsWhitPasswordToolStripMenuItem.Click
        Button_Write_Settings_whit_Password.PerformClick()
    End Sub

    ''' <summary>
    ''' ComPortClose runs before Application.Exit, so it finishes while the form still exists.
    ''' Application.Exit then closes all open forms and stops the message loops.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ComPortClose()
        Application.Exit()
    End Sub

End Class

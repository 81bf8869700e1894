' Keeps the configuration controls of the main programmer form consistent with the choices that
' govern them, enabling or disabling dependent fields as checkboxes, radio buttons and combo boxes
' change. Most event handlers just forward to a routine. The server routines cover two servers,
' each with a backup. Shared helpers receive the controls of one digital input row, so all five
' inputs reuse one code path. Each server enable routine calls the IP/domain and backup routines
' after setting its own controls, so nested choices are re-applied whenever the parent is switched
' on.
Option Explicit On

Imports System.Management
Imports System.IO.Ports
Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the whole Server1 block according to its enable checkbox; when it is off, every
    ''' primary and backup field is locked regardless of the backup checkbox.
    ''' </summary>
    Private Sub Server1_Enable_Disable()

        If CheckBox_Server1_Enable.Checked = True Then
            Label_Server1_Port.Enabled = True

            TextBox_Server1_IP.Enabled = True
            TextBox_Server1_Domain.Enabled = True

            TextBox_Server1_Port.Enabled = True

            RadioButton_Server1_IP.Enabled = True
            RadioButton_Server1_Domain.Enabled = True
            ' Called after both the IP and domain boxes are set enabled, so any state this routine
            ' gives them is the one that stays.
            Server1_IP_Domain_Change()

            Label_Server1_Test_Period.Enabled = True
            TextBox_Server1_Test_Period.Enabled = True
            ComboBox_Server1_Test_Period_Qualifier.Enabled = True

            CheckBox_Server1_Backup_Enable.Enabled = True
            ' The backup checkbox is made usable first, then its own routine decides the backup
            ' fields from its Checked value, so backup fields reopen only if backup was left
            ' ticked.
            Server1_Backup_Enable_Disable()

        Else
            Label_Server1_Port.Enabled = False

            TextBox_Server1_IP.Enabled = False
            TextBox_Server1_Domain.Enabled = False

            TextBox_Server1_Port.Enabled = False

            Label_Server1_Test_Period.Enabled = False
            TextBox_Server1_Test_Period.Enabled = False
            ComboBox_Server1_Test_Period_Qualifier.Enabled = False

            RadioButton_Server1_IP.Enabled = False
            RadioButton_Server1_Domain.Enabled = False

            ' Only Enabled is cleared here, not Checked, so the backup choice survives and is
            ' restored when Server1 is enabled again.
            CheckBox_Server1_Backup_Enable.Enabled = False

            Label_Server1_Backup_Port.Enabled = False

            TextBox_Server1_Backup_IP.Enabled = False
            TextBox_Server1_Backup_Domain.Enabled = False

            TextBox_Server1_Backup_Port.Enabled = False

            RadioButton_Server1_Backup_IP.Enabled = False
            RadioButton_Server1_Backup_Domain.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Turns the Server1 backup fields on or off from the backup checkbox; it is reached both from
    ''' that checkbox's event and from Server1_Enable_Disable.
    ''' </summary>
    Private Sub Server1_Backup_Enable_Disable()

        If CheckBox_Server1_Backup_Enable.Checked = True Then
            Label_Server1_Backup_Port.Enabled = True

            TextBox_Server1_Backup_IP.Enabled = True
            TextBox_Server1_Backup_Domain.Enabled = True

            TextBox_Server1_Backup_Port.Enabled = True

            RadioButton_Server1_Backup_IP.Enabled = True
            RadioButton_Server1_Backup_Domain.Enabled = True
            ' Runs after both backup address boxes are enabled, so its settings on them take
            ' effect last.
            Server1_Backup_IP_Domain_Change()
        Else
            Label_Server1_Backup_Port.Enabled = False

            TextBox_Server1_Backup_IP.Enabled = False
            TextBox_Server1_Backup_Domain.Enabled = False

            TextBox_Server1_Backup_Port.Enabled = False

            RadioButton_Server1_Backup_IP.Enabled = False
            RadioButton_Server1_Backup_Domain.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as Server1_Enable_Disable, applied to the Server2 controls.
    ''' </summary>
    Private Sub Server2_Enable_Disable()

        If CheckBox_Server2_Enable.Checked = True Then

            Label_Server2_Port.Enabled = True

            TextBox_Server2_IP.Enabled = True
            TextBox_Server2_Domain.Enabled = True

            TextBox_Server2_Port.Enabled = True

            RadioButton_Server2_IP.Enabled = True
            RadioButton_Server2_Domain.Enabled = True
            Server2_IP_Domain_Change()

            Label_Server2_Test_Period.Enabled = True
            TextBox_Server2_Test_Period.Enabled = True
            ComboBox_Server2_Test_Period_Qualifier.Enabled = True

            CheckBox_Server2_Backup_Enable.Enabled = True
            ' As for Server1, the backup fields follow the remembered backup checkbox rather than
            ' being enabled outright.
            Server2_Backup_Enable_Disable()

        Else

            Label_Server2_Port.Enabled = False

            TextBox_Server2_IP.Enabled = False
            TextBox_Server2_Domain.Enabled = False

            TextBox_Server2_Port.Enabled = False

            Label_Server2_Test_Period.Enabled = False
            TextBox_Server2_Test_Period.Enabled = False
            ComboBox_Server2_Test_Period_Qualifier.Enabled = False

            RadioButton_Server2_IP.Enabled = False
            RadioButton_Server2_Domain.Enabled = False

            ' Checked is left untouched, so re-enabling Server2 restores the earlier backup
            ' choice.
            CheckBox_Server2_Backup_Enable.Enabled = False

            Label_Server2_Backup_Port.Enabled = False

            TextBox_Server2_Backup_IP.Enabled = False
            TextBox_Server2_Backup_Domain.Enabled = False

            TextBox_Server2_Backup_Port.Enabled = False

            RadioButton_Server2_Backup_IP.Enabled = False
            RadioButton_Server2_Backup_Domain.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Mirror of Server1_Backup_Enable_Disable for Server2.
    ''' </summary>
    Private Sub Server2_Backup_Enable_Disable()

        If CheckBox_Server2_Backup_Enable.Checked = True Then

            Label_Server2_Backup_Port.Enabled = True

            TextBox_Server2_Backup_IP.Enabled = True
            TextBox_Server2_Backup_Domain.Enabled = True

            TextBox_Server2_Backup_Port.Enabled = True

            RadioButton_Server2_Backup_IP.Enabled = True
            RadioButton_Server2_Backup_Domain.Enabled = True
            Server2_Backup_IP_Domain_Change()

        Else

            Label_Server2_Backup_Port.Enabled = False

            TextBox_Server2_Backup_IP.Enabled = False
            TextBox_Server2_Backup_Domain.Enabled = False

            TextBox_Server2_Backup_Port.Enabled = False

            RadioButton_Server2_Backup_IP.Enabled = False
            RadioButton_Server2_Backup_Domain.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' A change of SMS type re-runs the per-input SMS check for all five digital inputs, then opens
    ''' or locks the five phone number fields.
    ''' </summary>
    Private Sub ComboBox_SMS_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SMS_Type.SelectedIndexChanged

        ' Each call gets that input's active-state combo and its SMS checkbox, so the SMS option
        ' of every row is reconsidered against the new SMS type.
        SMS_Report_EnableDisable_Check(ComboBox_DI1_Active_State, CheckBox_DI1_SMS)
        SMS_Report_EnableDisable_Check(ComboBox_DI2_Active_State, CheckBox_DI2_SMS)
        SMS_Report_EnableDisable_Check(ComboBox_DI3_Active_State, CheckBox_DI3_SMS)
        SMS_Report_EnableDisable_Check(ComboBox_DI4_Active_State, CheckBox_DI4_SMS)
        SMS_Report_EnableDisable_Check(ComboBox_DI5_Active_State, CheckBox_DI5_SMS)


        ' Index 0 and -1 (no selection) both lock the number fields; any later entry, e.g. index
        ' 1, unlocks all five fields and their labels together.
        If ComboBox_SMS_Type.SelectedIndex > 0 Then

            TextBox_SMS_Num1.Enabled = True
            TextBox_SMS_Num2.Enabled = True
            TextBox_SMS_Num3.Enabled = True
            TextBox_SMS_Num4.Enabled = True
            TextBox_SMS_Num5.Enabled = True

            Label_SMS_Num1.Enabled = True
            Label_SMS_Num2.Enabled = True
            Label_SMS_Num3.Enabled = True
            Label_SMS_Num4.Enabled = True
            Label_SMS_Num5.Enabled = True

        Else

            TextBox_SMS_Num1.Enabled = False
            TextBox_SMS_Num2.Enabled = False
            TextBox_SMS_Num3.Enabled = False
            TextBox_SMS_Num4.Enabled = False
            TextBox_SMS_Num5.Enabled = False

            Label_SMS_Num1.Enabled = False
            Label_SMS_Num2.Enabled = False
            Label_SMS_Num3.Enabled = False
            Label_SMS_Num4.Enabled = False
            Label_SMS_Num5.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Each type combo handler passes its own combo and matching text box to the shared
    ''' Digital_Input_Type_Change, so changes to that logic apply to all five inputs.
    ''' </summary>
    Private Sub ComboBox_DI1_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI1_Type.SelectedIndexChanged

        Digital_Input_Type_Change(ComboBox_DI1_Type, TextBox_DI1_Type)

    End Sub

    Private Sub ComboBox_DI2_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI2_Type.SelectedIndexChanged

        Digital_Input_Type_Change(ComboBox_DI2_Type, TextBox_DI2_Type)

    End Sub

    Private Sub ComboBox_DI3_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI3_Type.SelectedIndexChanged

        Digital_Input_Type_Change(ComboBox_DI3_Type, TextBox_DI3_Type)

    End Sub

    Private Sub ComboBox_DI4_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI4_Type.SelectedIndexChanged

        Digital_Input_Type_Change(ComboBox_DI4_Type, TextBox_DI4_Type)

    End Sub

    Private Sub ComboBox_DI5_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI5_Type.SelectedIndexChanged

        Digital_Input_Type_Change(ComboBox_DI5_Type, TextBox_DI5_Type)

    End Sub

    ''' <summary>
    ''' Passes every control of input row 1 to Digital_Input_ActiveState_Change, so the shared
    ''' routine can update type, partition, zone and SMS fields from the chosen active state.
    ''' </summary>
    Private Sub ComboBox_DI1_Active_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI1_Active_State.SelectedIndexChanged

        Digital_Input_ActiveState_Change(ComboBox_DI1_Active_State, Label_DI1_Type, ComboBox_DI1_Type, TextBox_DI1_Type, Label_DI1_Partition, TextBox_DI1_Partition, Label_DI1_Zone, TextBox_DI1_Zone, CheckBox_DI1_SMS)

    End Sub

    Private Sub ComboBox_DI2_Active_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI2_Active_State.SelectedIndexChanged

        Digital_Input_ActiveState_Change(ComboBox_DI2_Active_State, Label_DI2_Type, ComboBox_DI2_Type, TextBox_DI2_Type, Label_DI2_Partition, TextBox_DI2_Partition, Label_DI2_Zone, TextBox_DI2_Zone, CheckBox_DI2_SMS)

    End Sub

    Private Sub ComboBox_DI3_Active_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI3_Active_State.SelectedIndexChanged

        Digital_Input_ActiveState_Change(ComboBox_DI3_Active_State, Label_DI3_Type, ComboBox_DI3_Type, TextBox_DI3_Type, Label_DI3_Partition, TextBox_DI3_Partition, Label_DI3_Zone, TextBox_DI3_Zone, CheckBox_DI3_SMS)

    End Sub

    Private Sub ComboBox_DI4_Active_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI4_Active_State.SelectedIndexChanged

        Digital_Input_ActiveState_Change(ComboBox_DI4_Active_State, Label_DI4_Type, ComboBox_DI4_Type, TextBox_DI4_Type, Label_DI4_Partition, TextBox_DI4_Partition, Label_DI4_Zone, TextBox_DI4_Zone, CheckBox_DI4_SMS)

    End Sub

    Private Sub ComboBox_DI5_Active_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DI5_Active_State.SelectedIndexChanged

        Digital_Input_ActiveState_Change(ComboBox_DI5_Active_State, Label_DI5_Type, ComboBox_DI5_Type, TextBox_DI5_Type, Label_DI5_Partition, TextBox_DI5_Partition, Label_DI5_Zone, TextBox_DI5_Zone, CheckBox_DI5_SMS)

    End Sub

    ''' <summary>
    ''' Both radio buttons of each pair route to the same routine, so whichever one changes, the
    ''' pair's IP and domain fields are evaluated again.
    ''' </summary>
    Private Sub RadioButton_Server1_IP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server1_IP.CheckedChanged
        Server1_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server1_Domain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server1_Domain.CheckedChanged
        Server1_IP_Domain_Change()
    End Sub

    ''' <summary>
    ''' The backup pair uses its own routine, separate from the primary server's pair.
    ''' </summary>
    Private Sub RadioButton_Server1_Backup_IP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server1_Backup_IP.CheckedChanged
        Server1_Backup_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server1_Backup_Domain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server1_Backup_Domain.CheckedChanged
        Server1_Backup_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server2_IP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server2_IP.CheckedChanged
        Server2_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server2_Domain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server2_Domain.CheckedChanged
        Server2_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server2_Backup_IP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server2_Backup_IP.CheckedChanged
        Server2_Backup_IP_Domain_Change()
    End Sub

    Private Sub RadioButton_Server2_Backup_Domain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Server2_Backup_Domain.CheckedChanged
        Server2_Backup_IP_Domain_Change()
    End Sub

    ''' <summary>
    ''' The enable checkboxes forward directly, so clicking a box and calling the routine from code
    ''' give the same control states.
    ''' </summary>
    Private Sub CheckBox_Server1_Backup_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Server1_Backup_Enable.CheckedChanged
        Server1_Backup_Enable_Disable()
    End Sub

    Private Sub CheckBox_Server1_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Server1_Enable.CheckedChanged
        Server1_Enable_Disable()
    End Sub

    Private Sub CheckBox_Server2_Backup_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Server2_Backup_Enable.CheckedChanged
        Server2_Backup_Enable_Disable()
    End Sub

    Private Sub CheckBox_Server2_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Server2_Enable.CheckedChanged
        Server2_Enable_Disable()
    End Sub

    ''' <summary>
    ''' Any item clicked in the menu clears the status text; the handler does not check which item
    ''' was chosen.
    ''' </summary>
    Private Sub ContextMenuStrip_GPRS_Status_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip_GPRS_Status.ItemClicked
        TextBox_GPRSStatus.Clear()
        ' OldGPRSstat is reset to 0 together with the cleared text box.
        OldGPRSstat = 0
    End Sub

    ''' <summary>
    ''' Protocol index 0 locks the system selector; any other index, including -1 when nothing is
    ''' selected, unlocks it, e.g. choosing index 2 enables ComboBox_System_m.
    ''' </summary>
    Private Sub ComboBox_Protocol_m_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Protocol_m.SelectedIndexChanged

        If ComboBox_Protocol_m.SelectedIndex = 0 Then
            ComboBox_System_m.Enabled = False
        Else
            ComboBox_System_m.Enabled = True
        End If

    End Sub

End Class

' Startup and shutdown logic of the programmer form. On load it restores the saved settings into
' the controls, then uses WMI to find exactly one serial port that matches the programmer's USB
' identity, opens it, and sends a first message. The three action buttons are enabled only when
' that whole path succeeds. Closing the form always runs ComPortClose, whatever point the load
' reached.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Management
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading
Imports System.IO

Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close, including when Load exited before the port was found or opened, so
    ''' ComPortClose can be reached while the port is still closed.
    ''' </summary>
    Private Sub Form_Programmer_Radina_P2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ComPortClose()

    End Sub

    ''' <summary>
    ''' Order matters: settings fill the controls first, then the port is searched for, opened, and
    ''' greeted. Each failure shows a message box and returns, leaving the code after it unrun.
    ''' </summary>
    Private Sub Form_Programmer_Radina_P2_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim ComPortPGMCounter As Integer
        Dim WMIObject As Management.ManagementObject

        ' Sets en-US formatting for this thread, so numbers parsed or formatted here use '.' as
        ' the decimal separator whatever the machine's regional settings are.
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

        Call Me.CenterToScreen()

        Call ReadSettings()

        ' A Windows Forms timer throws ArgumentOutOfRangeException if Interval is below 1, so
        ' ComBufTime must hold a positive millisecond value by this point.
        TimerSerialPort.Interval = ComBufTime

        If Not My.Computer.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Brirobex-bg Programmer_GPRS_DALSATIA") Then
            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Brirobex-bg Programmer_GPRS_DALSATIA")
        End If

        ComPortPGMCounter = 0

        ' Win32_SerialPort lists the serial ports Windows knows about. Each one is checked, and
        ' the last match wins ComPgm.
        Dim NewDeviceSearcher As New Management.ManagementObjectSearcher("Select * from Win32_SerialPort")
        Dim NewDeviceCollection As Management.ManagementObjectCollection = NewDeviceSearcher.Get()

        For Each WMIObject In NewDeviceCollection
            ' Both the description and the first 21 characters of the Plug and Play ID must match.
            ' A port with the right description but another USB vendor or product ID is ignored.
            If ((WMIObject("Description") = "Brirobex-bg Programmer") And (Mid(WMIObject("PNPDeviceID"), 1, 21) = "USB\VID_04D8&PID_494B")) Then
                ComPortPGMCounter += 1
                ComPgm = WMIObject("DeviceID")
            End If
        Next
        ' Both WMI objects are disposed only after the loop, because the collection is still being
        ' enumerated until then.
        NewDeviceCollection.Dispose()
        NewDeviceSearcher.Dispose()

        ' With no match, ComPgm keeps whatever value it had before, so the load stops before the
        ' port is used.
        If ComPortPGMCounter = 0 Then
            MsgBox("USB Programmer not found !", MsgBoxStyle.Critical, Me.ProductName)
            Exit Sub
        End If

        ' With two or more matches, ComPgm holds only the last one. Stopping here avoids
        ' programming a device that may not be the intended one.
        If ComPortPGMCounter > 1 Then
            MsgBox("More than one USB Programmer connected !", MsgBoxStyle.Critical, Me.ProductName)
            Exit Sub
        End If



        ' The port gets a fixed 9600 baud rate. Reads and writes throw TimeoutException after 2000
        ' ms instead of blocking the UI thread indefinitely.
        COMPort.PortName = ComPgm
        COMPort.BaudRate = 9600
        COMPort.WriteTimeout = 2000
        COMPort.ReadTimeout = 2000
        ' Any failure in Open, such as the port already being held by another process, is reported
        ' as a busy programmer.
        Try
            COMPort.Open()

            Button_Read_Setttings.Enabled = False
            Button_Write_Settings.Enabled = False
            Button_Write_Settings_whit_Password.Enabled = False

            ' The buffer pointers and the send flag are reset before the first Send_Message call,
            ' so that message starts from empty read and write positions.
            PWrComBuf = 0
            PRdComBuf = 0
            ComSendFlag = False

            Message = ""

        Catch ex As Exception
            MsgBox("USB Programmer is busy ! ", MsgBoxStyle.Critical, Me.ProductName)
            ' With the port closed nothing can be read or written, so the load stops here.
            Button_Read_Setttings.Enabled = False
            Button_Write_Settings.Enabled = False
            Button_Write_Settings_whit_Password.Enabled = False
            Exit Sub
        End Try

        ' The buttons stay disabled until this message has been sent, so the user cannot start
        ' another exchange before it.
        Send_Message("0045W")

        Button_Read_Setttings.Enabled = True
        Button_Write_Settings.Enabled = True
        Button_Write_Settings_whit_Password.Enabled = True

        ' PasswordIndex is given its starting value only on a successful load. On an early exit it
        ' keeps whatever value it had.
        PasswordIndex = 4



    End Sub

    ''' <summary>
    ''' Copies every saved user setting into its control. Assigning a stored index that is outside a
    ''' ComboBox's item range throws ArgumentOutOfRangeException, so each saved index must be -1 or
    ''' less than that box's item count.
    ''' </summary>
    Private Sub ReadSettings()

        ComboBox_Protocol_m.SelectedIndex = My.Settings.Protocol
        ComboBox_System_m.SelectedIndex = My.Settings.System
        TextBox_Account_Number_m.Text = My.Settings.Account_Number
        TextBox_GPRS_PIN.Text = My.Settings.PIN
        TextBox_GPRS_PUK.Text = My.Settings.PUK
        TextBox_GPRS_APN.Text = My.Settings.APN
        TextBox_GPRS_APN_Username.Text = My.Settings.APN_Username
        TextBox_GPRS_APN_Password.Text = My.Settings.APN_Password

        CheckBox_SMS_Reset.Checked = My.Settings.ResetBySMS
        CheckBox_SMS_Restore_Report.Checked = My.Settings.SendSMSonRestore
        ComboBox_SMS_Type.SelectedIndex = My.Settings.SMSmode
        TextBox_SMS_Num1.Text = My.Settings.SMS_Number_1
        TextBox_SMS_Num2.Text = My.Settings.SMS_Number_2
        TextBox_SMS_Num3.Text = My.Settings.SMS_Number_3
        TextBox_SMS_Num4.Text = My.Settings.SMS_Number_4
        TextBox_SMS_Num5.Text = My.Settings.SMS_Number_5

        ' Each digital input keeps its saved type twice. The raw text goes into the text box, and
        ' the matching list item is selected in the combo box.
        TextBox_DI1_Type.Text = My.Settings.DI_1_Type
        ' FindString returns the first item that starts with the text, ignoring case. For example,
        ' if the text is a prefix of item 3, item 3 is selected. If no item starts with the text,
        ' the combo falls back to index 11, which must exist.
        If ComboBox_DI1_Type.FindString(My.Settings.DI_1_Type) <> -1 Then
            ComboBox_DI1_Type.SelectedIndex = ComboBox_DI1_Type.FindString(My.Settings.DI_1_Type)
        Else
            ComboBox_DI1_Type.SelectedIndex = 11
        End If
        TextBox_DI1_Partition.Text = My.Settings.DI_1_Partition
        TextBox_DI1_Zone.Text = My.Settings.DI_1_Zone
        CheckBox_DI1_SMS.Checked = My.Settings.DI_1_SMS
        ComboBox_DI1_Active_State.SelectedIndex = My.Settings.DI_1_ActiveState

        TextBox_DI2_Type.Text = My.Settings.DI_2_Type
        If ComboBox_DI2_Type.FindString(My.Settings.DI_2_Type) <> -1 Then
            ComboBox_DI2_Type.SelectedIndex = ComboBox_DI2_Type.FindString(My.Settings.DI_2_Type)
        Else
            ComboBox_DI2_Type.SelectedIndex = 11
        End If
        TextBox_DI2_Partition.Text = My.Settings.DI_2_Partition
        TextBox_DI2_Zone.Text = My.Settings.DI_2_Zone
        CheckBox_DI2_SMS.Checked = My.Settings.DI_2_SMS
        ComboBox_DI2_Active_State.SelectedIndex = My.Settings.DI_2_ActiveState

        TextBox_DI3_Type.Text = My.Settings.DI_3_Type
        If ComboBox_DI3_Type.FindString(My.Settings.DI_3_Type) <> -1 Then
            ComboBox_DI3_Type.SelectedIndex = ComboBox_DI3_Type.FindString(My.Settings.DI_3_Type)
        Else
            ComboBox_DI3_Type.SelectedIndex = 11
        End If
        TextBox_DI3_Partition.Text = My.Settings.DI_3_Partition
        TextBox_DI3_Zone.Text = My.Settings.DI_3_Zone
        CheckBox_DI3_SMS.Checked = My.Settings.DI_3_SMS
        ComboBox_DI3_Active_State.SelectedIndex = My.Settings.DI_3_ActiveState

        TextBox_DI4_Type.Text = My.Settings.DI_4_Type
        If ComboBox_DI4_Type.FindString(My.Settings.DI_4_Type) <> -1 Then
            ComboBox_DI4_Type.SelectedIndex = ComboBox_DI4_Type.FindString(My.Settings.DI_4_Type)
        Else
            ComboBox_DI4_Type.SelectedIndex = 11
        End If
        TextBox_DI4_Partition.Text = My.Settings.DI_4_Partition
        TextBox_DI4_Zone.Text = My.Settings.DI_4_Zone
        CheckBox_DI4_SMS.Checked = My.Settings.DI_4_SMS
        ComboBox_DI4_Active_State.SelectedIndex = My.Settings.DI_4_ActiveState

        TextBox_DI5_Type.Text = My.Settings.DI_5_Type
        If ComboBox_DI5_Type.FindString(My.Settings.DI_5_Type) <> -1 Then
            ComboBox_DI5_Type.SelectedIndex = ComboBox_DI5_Type.FindString(My.Settings.DI_5_Type)
        Else
            ComboBox_DI5_Type.SelectedIndex = 11
        End If
        TextBox_DI5_Partition.Text = My.Settings.DI_5_Partition
        TextBox_DI5_Zone.Text = My.Settings.DI_5_Zone
        CheckBox_DI5_SMS.Checked = My.Settings.DI_5_SMS
        ComboBox_DI5_Active_State.SelectedIndex = My.Settings.DI_5_ActiveState


        ' Setting Checked on one radio button unchecks the others in its container. If both saved
        ' values are True and the buttons share a container, the one set second stays checked.
        RadioButton_Server1_IP.Checked = My.Settings.Server_1_Radio_IP
        RadioButton_Server1_Domain.Checked = My.Settings.Server_1_Radio_Domain
        TextBox_Server1_IP.Text = My.Settings.Server_1_IP
        TextBox_Server1_Domain.Text = My.Settings.Server_1_Domain
        TextBox_Server1_Port.Text = My.Settings.Server_1_Port
        TextBox_Server1_Test_Period.Text = My.Settings.Server_1_Test_Period
        ComboBox_Server1_Test_Period_Qualifier.SelectedIndex = My.Settings.Server_1_Test_Period_Q

        RadioButton_Server1_Backup_IP.Checked = My.Settings.Server_1_Backup_Radio_IP
        RadioButton_Server1_Backup_Domain.Checked = My.Settings.Server_1_Backup_Radio_Domain
        TextBox_Server1_Backup_IP.Text = My.Settings.Server_1_Backup_IP
        TextBox_Server1_Backup_Domain.Text = My.Settings.Server_1_Backup_Domain
        TextBox_Server1_Backup_Port.Text = My.Settings.Server_1_Backup_Port
        CheckBox_Server1_Backup_Enable.Checked = My.Settings.Server_1_Backup_Enable
        CheckBox_Server1_Enable.Checked = My.Settings.Server_1_Enable

        ' Called only after both enable check boxes and the server fields are loaded, so it works
        ' from the restored values rather than the designer defaults.
        Call Server1_Enable_Disable()

        RadioButton_Server2_IP.Checked = My.Settings.Server_2_Radio_IP
        RadioButton_Server2_Domain.Checked = My.Settings.Server_2_Radio_Domain
        TextBox_Server2_IP.Text = My.Settings.Server_2_IP
        TextBox_Server2_Domain.Text = My.Settings.Server_2_Domain
        TextBox_Server2_Port.Text = My.Settings.Server_2_Port
        TextBox_Server2_Test_Period.Text = My.Settings.Server_2_Test_Period
        ComboBox_Server2_Test_Period_Qualifier.SelectedIndex = My.Settings.Server_2_Test_Period_Q

        RadioButton_Server2_Backup_IP.Checked = My.Settings.Server_2_Backup_Radio_IP
        RadioButton_Server2_Backup_Domain.Checked = My.Settings.Server_2_Backup_Radio_Domain
        TextBox_Server2_Backup_IP.Text = My.Settings.Server_2_Backup_IP
        TextBox_Server2_Backup_Domain.Text = My.Settings.Server_2_Backup_Domain
        TextBox_Server2_Backup_Port.Text = My.Settings.Server_2_Backup_Port
        CheckBox_Server2_Backup_Enable.Checked = My.Settings.Server_2_Backup_Enable
        CheckBox_Server2_Enable.Checked = My.Settings.Server_2_Enable

        ' As with server 1, this runs after all server 2 values are set, because it depends on the
        ' final state of the check boxes.
        Call Server2_Enable_Disable()

    End Sub

End Class

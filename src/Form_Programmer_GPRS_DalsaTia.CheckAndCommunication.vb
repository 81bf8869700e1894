' Checks the settings fields against regular expressions, finds and opens the USB programmer's
' serial port, and runs a text command exchange with the device to read or write its settings. The
' buttons set PasswordIndex to pick the flow (0 read, 1 write, 2 write with a new password). They
' validate and pack the screen values where needed, then send "V". Received bytes reach
' COMPort_DataReceived on a worker thread, which hands each byte to RsMess on the UI thread;
' RsMess builds Message until a carriage return and then dispatches on its first character and its
' length. PasswordIndex, Message, RXByte and the buffer pointers are shared form state, and their
' current values decide which branch runs next.
Imports System.Management
Imports System.IO.Ports
Imports System.Text.RegularExpressions

Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalizes several boxes in place (upper case, left-padded with zeros) and then checks every
    ''' field. It returns True only if all fields match. The checks are joined with
    ''' non-short-circuit And, so every Parameter_Chk call runs and all invalid fields turn red at
    ''' once instead of stopping at the first failure.
    ''' </summary>
    Public Function Settings_Chk() As Boolean
        Dim Pattern_Noemp As String
        Dim ValidateNumberString As String
        Dim Pattern_IP As String
        ' Pattern_Server_Port accepts 1 to 65535 with no leading zero, so "0", "065" and "65536"
        ' fail. It is also used for the test periods.
        Dim Pattern_Server_Port As String
        ' Pattern_PIN accepts 4 to 8 digits or the empty string, because [1]{0} matches nothing.
        ' PIN and PUK may therefore be left blank.
        Dim Pattern_PIN As String
        Dim Pattern_APN As String
        Dim Pattern_APN_User As String
        ' Pattern_Dev_Number accepts a plus sign followed by 1 to 15 digits, or an empty box.
        Dim Pattern_Dev_Number As String
        Dim Pattern_String_Noempty As String
        Dim Pattern_String_Empty As String
        Dim Pattern_HEX2 As String
        Dim Pattern_HEX3 As String
        Dim Pattern_DInew As String

        'Accounts Number
        Pattern_Noemp = "^(([0-7]){0,3}[0-9A-J]$)"
        ' Protocol index 0 uses one to four characters from 0–9 and B–F. Pattern_Noemp instead
        ' allows up to three digits 0–7 followed by one character from 0–9 or A–J.
        ValidateNumberString = "^(([0-9B-F]){1,4}$)"
        'for IP/Number
        Pattern_IP = "^((2[0-4]|1[0-9]|[1-9])?[0-9]|25[0-5])(\.((2[0-4]|1[0-9]|[1-9])?[0-9]|25[0-5]))" _
            & "(\.((2[0-4]|1[0-9]|[1-9])?[0-9]|25[0-5]))(\.((2[0-4]|1[0-9]|[1-9])?[0-9]|25[0-5]))$"

        'for Server/Port
        Pattern_Server_Port = "^(([1-9]$)|(([1-9]([0-9]{1,3}))$)|(([1-5]([0-9]{1,4}))$)" _
            & "|(6[0-4]([0-9]{3})$)|(65[0-4]([0-9]{2})$)|(655[0-2][0-9]$)|(6553[0-5]$))"

        'for PIN
        Pattern_PIN = "^((([0-9]){4,8}$)|[1]{0}$)"
        'for APN
        Pattern_APN = "^(.{0,30}$)"
        'for APN User/Password
        Pattern_APN_User = "^(.{0,20}$)"
        'for Num_dev
        Pattern_Dev_Number = "^(([+][0-9]{1,15}$)|([1]{0})$)"
        'for string
        Pattern_String_Noempty = "^(.{1,32}$)"
        ' Domain boxes use Pattern_String_Noempty (1 to 32 characters) when their radio button is
        ' checked, and Pattern_String_Empty (0 to 32) otherwise.
        Pattern_String_Empty = "^(.{0,32}$)"
        'for HEX 2 byte
        Pattern_HEX2 = "^(([0-9B-F]){2}$)"
        'for HEX 3 byte
        Pattern_HEX3 = "^(([0-9B-F]){3}$)"
        'for DInew
        Pattern_DInew = "^(([0-9]){3}$)"

        ' Padding runs before validation and changes the visible text even if the check later
        ' fails: "5" becomes "0005". PadLeft never shortens, so a five-character entry stays long
        ' and fails the pattern. ToUpper lets lower-case letters match the upper-case ranges.
        TextBox_Account_Number_m.Text = TextBox_Account_Number_m.Text.ToUpper.PadLeft(4, "0"c)
        Dim PatternAccount As String

        ' Which account pattern applies depends only on the protocol combo's selected index.
        If ComboBox_Protocol_m.SelectedIndex = 0 Then
            PatternAccount = ValidateNumberString
        Else
            PatternAccount = Pattern_Noemp
        End If

        ' DI types are padded to three characters, so "7" becomes "007" before the exact
        ' three-digit check.
        TextBox_DI1_Type.Text = TextBox_DI1_Type.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI2_Type.Text = TextBox_DI2_Type.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI3_Type.Text = TextBox_DI3_Type.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI4_Type.Text = TextBox_DI4_Type.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI5_Type.Text = TextBox_DI5_Type.Text.ToUpper.PadLeft(3, "0"c)

        ' Partitions are padded to two characters to fit the two-character hex-style pattern.
        TextBox_DI1_Partition.Text = TextBox_DI1_Partition.Text.ToUpper.PadLeft(2, "0"c)
        TextBox_DI2_Partition.Text = TextBox_DI2_Partition.Text.ToUpper.PadLeft(2, "0"c)
        TextBox_DI3_Partition.Text = TextBox_DI3_Partition.Text.ToUpper.PadLeft(2, "0"c)
        TextBox_DI4_Partition.Text = TextBox_DI4_Partition.Text.ToUpper.PadLeft(2, "0"c)
        TextBox_DI5_Partition.Text = TextBox_DI5_Partition.Text.ToUpper.PadLeft(2, "0"c)

        ' Zones are padded to three characters to fit the three-character hex-style pattern.
        TextBox_DI1_Zone.Text = TextBox_DI1_Zone.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI2_Zone.Text = TextBox_DI2_Zone.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI3_Zone.Text = TextBox_DI3_Zone.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI4_Zone.Text = TextBox_DI4_Zone.Text.ToUpper.PadLeft(3, "0"c)
        TextBox_DI5_Zone.Text = TextBox_DI5_Zone.Text.ToUpper.PadLeft(3, "0"c)

        ' The IP boxes are checked with Pattern_IP whatever their radio state. The domain boxes
        ' get a pattern chosen by IIf, so an empty domain passes only when the IP option is the
        ' one selected.
        Dim Result As Boolean = _
            Parameter_Chk(TextBox_Account_Number_m, Label_Account_Number_m, PatternAccount) And _
            Parameter_Chk(TextBox_GPRS_PIN, Label_GPRS_PIN, Pattern_PIN) And _
            Parameter_Chk(TextBox_GPRS_PUK, Label_GPRS_PUK, Pattern_PIN) And _
            Parameter_Chk(TextBox_GPRS_APN, Label_GPRS_APN, Pattern_APN) And _
            Parameter_Chk(TextBox_GPRS_APN_Username, Label_GPRS_APN_Username, Pattern_APN_User) And _
            Parameter_Chk(TextBox_GPRS_APN_Password, Label_GPRS_APN_Password, Pattern_APN_User) And _
            Parameter_Chk(TextBox_SMS_Num1, Label_SMS_Num1, Pattern_Dev_Number) And _
            Parameter_Chk(TextBox_SMS_Num2, Label_SMS_Num2, Pattern_Dev_Number) And _
            Parameter_Chk(TextBox_SMS_Num3, Label_SMS_Num3, Pattern_Dev_Number) And _
            Parameter_Chk(TextBox_SMS_Num4, Label_SMS_Num4, Pattern_Dev_Number) And _
            Parameter_Chk(TextBox_SMS_Num5, Label_SMS_Num5, Pattern_Dev_Number) And _
            Parameter_Chk(TextBox_DI1_Type, Label_DI1_Type, Pattern_DInew) And _
            Parameter_Chk(TextBox_DI2_Type, Label_DI2_Type, Pattern_DInew) And _
            Parameter_Chk(TextBox_DI3_Type, Label_DI3_Type, Pattern_DInew) And _
            Parameter_Chk(TextBox_DI4_Type, Label_DI4_Type, Pattern_DInew) And _
            Parameter_Chk(TextBox_DI5_Type, Label_DI5_Type, Pattern_DInew) And _
            Parameter_Chk(TextBox_DI1_Partition, Label_DI1_Partition, Pattern_HEX2) And _
            Parameter_Chk(TextBox_DI2_Partition, Label_DI2_Partition, Pattern_HEX2) And _
            Parameter_Chk(TextBox_DI3_Partition, Label_DI3_Partition, Pattern_HEX2) And _
            Parameter_Chk(TextBox_DI4_Partition, Label_DI4_Partition, Pattern_HEX2) And _
            Parameter_Chk(TextBox_DI5_Partition, Label_DI5_Partition, Pattern_HEX2) And _
            Parameter_Chk(TextBox_DI1_Zone, Label_DI1_Zone, Pattern_HEX3) And _
            Parameter_Chk(TextBox_DI2_Zone, Label_DI2_Zone, Pattern_HEX3) And _
            Parameter_Chk(TextBox_DI3_Zone, Label_DI3_Zone, Pattern_HEX3) And _
            Parameter_Chk(TextBox_DI4_Zone, Label_DI4_Zone, Pattern_HEX3) And _
            Parameter_Chk(TextBox_DI5_Zone, Label_DI5_Zone, Pattern_HEX3) And _
            Parameter_Chk_RadioButton(TextBox_Server1_IP, RadioButton_Server1_IP, Pattern_IP) And _
            Parameter_Chk_RadioButton(TextBox_Server1_Domain, RadioButton_Server1_Domain, _
                                      IIf(RadioButton_Server1_Domain.Checked, Pattern_String_Noempty, Pattern_String_Empty)) And _
            Parameter_Chk(TextBox_Server1_Port, Label_Server1_Port, Pattern_Server_Port) And _
            Parameter_Chk(TextBox_Server1_Test_Period, Label_Server1_Test_Period, Pattern_Server_Port) And _
            Parameter_Chk_RadioButton(TextBox_Server1_Backup_IP, RadioButton_Server1_Backup_IP, Pattern_IP) And _
            Parameter_Chk_RadioButton(TextBox_Server1_Backup_Domain, RadioButton_Server1_Backup_Domain, _
                                      IIf(RadioButton_Server1_Backup_Domain.Checked, Pattern_String_Noempty, Pattern_String_Empty)) And _
            Parameter_Chk(TextBox_Server1_Backup_Port, Label_Server1_Backup_Port, Pattern_Server_Port) And _
            Parameter_Chk_RadioButton(TextBox_Server2_IP, RadioButton_Server2_IP, Pattern_IP) And _
            Parameter_Chk_RadioButton(TextBox_Server2_Domain, RadioButton_Server2_Domain, _
                                      IIf(RadioButton_Server2_Domain.Checked, Pattern_String_Noempty, Pattern_String_Empty)) And _
            Parameter_Chk(TextBox_Server2_Port, Label_Server2_Port, Pattern_Server_Port) And _
            Parameter_Chk(TextBox_Server2_Test_Period, Label_Server2_Test_Period, Pattern_Server_Port) And _
            Parameter_Chk_RadioButton(TextBox_Server2_Backup_IP, RadioButton_Server2_Backup_IP, Pattern_IP) And _
            Parameter_Chk_RadioButton(TextBox_Server2_Backup_Domain, RadioButton_Server2_Backup_Domain, _
                                      IIf(RadioButton_Server2_Backup_Domain.Checked, Pattern_String_Noempty, Pattern_String_Empty)) And _
            Parameter_Chk(TextBox_Server2_Backup_Port, Label_Server2_Backup_Port, Pattern_Server_Port)

        If Not Result Then
            ' One shared message covers every failure; the red colouring set by the checks shows
            ' which fields are at fault.
            MsgBox("Fields marked in red contain invalid data!", vbCritical Or vbApplicationModal Or vbOKOnly, Me.ProductName)
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Regex.IsMatch with the anchored patterns requires the whole text to match. The result is
    ''' returned through the function name. On failure the box and its label turn red and the label
    ''' is enabled; on success both return to system colours.
    ''' </summary>
    Public Function Parameter_Chk(ByVal TBox As System.Windows.Forms.TextBox, ByVal Lb As Windows.Forms.Label, ByVal Pattern As String) As Boolean
        If Regex.IsMatch(TBox.Text, Pattern) Then
            Parameter_Chk = True
            TBox.ForeColor = SystemColors.WindowText
            Lb.ForeColor = SystemColors.ControlText
        Else
            Parameter_Chk = False
            TBox.ForeColor = Color.Red
            Lb.Enabled = True
            Lb.ForeColor = Color.Red
        End If

    End Function

    ''' <summary>
    ''' Same as Parameter_Chk, but the radio button beside the box is coloured, and its Enabled
    ''' state is left alone.
    ''' </summary>
    Public Function Parameter_Chk_RadioButton(ByVal TBox As System.Windows.Forms.TextBox, ByVal Rb As Windows.Forms.RadioButton, ByVal Pattern As String) As Boolean
        If Regex.IsMatch(TBox.Text, Pattern) Then
            Parameter_Chk_RadioButton = True
            TBox.ForeColor = SystemColors.WindowText
            Rb.ForeColor = SystemColors.ControlText
        Else
            Parameter_Chk_RadioButton = False
            TBox.ForeColor = Color.Red
            Rb.ForeColor = Color.Red
        End If
    End Function

    Private Sub Button_Read_Setttings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Read_Setttings.Click
        ' The form stays disabled for the whole exchange and is re-enabled when the "rFF" reply is
        ' handled in RsMess or when ComPortClose runs.
        Me.Enabled = False
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' PasswordIndex 0 makes the device's "U" reply queue the full read, and makes OkPassword
        ' finish with "0031W".
        PasswordIndex = 0
        ToolStripTextBox1.Text = ""
        TimerSerialPort.Enabled = True
        Send_Message("V")
    End Sub

    ''' <summary>
    ''' Validation runs before the form is disabled, so after a failure the user can still correct
    ''' the red fields. The progress bar stays visible in that case.
    ''' </summary>
    Private Sub Button_Write_Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Write_Settings.Click
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        PasswordIndex = 1
        ToolStripTextBox1.Text = ""
        If Not Settings_Chk() Then
            Exit Sub
        End If
        ' Screen2ram and WriteSettings run before "V" is sent, so their work is done before any
        ' reply reaches RsMess. RsMess reads WriteRam and WriteRamPage2 when "W0032" arrives.
        Call Screen2ram()
        Call WriteSettings()
        Me.Enabled = False
        TimerSerialPort.Enabled = True
        Send_Message("V")
    End Sub

    ''' <summary>
    ''' PasswordIndex 2 routes the "U" reply to the new-password dialog. Unlike the plain write,
    ''' this handler neither shows the progress bar nor disables the form; RsMess disables the form
    ''' before the dialog opens.
    ''' </summary>
    Private Sub Button_Write_Settings_whit_Password_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Write_Settings_whit_Password.Click
        PasswordIndex = 2
        ToolStripTextBox1.Text = ""
        If Not Settings_Chk() Then
            Exit Sub
        End If
        Call Screen2ram()
        Call WriteSettings()
        TimerSerialPort.Enabled = True
        Send_Message("V")
    End Sub

    ''' <summary>
    ''' Prepares the password dialog's controls without showing it; callers call Form_Password.Show
    ''' afterwards. With no stored Password_TBox, the "use last password" box is disabled and
    ''' unchecked so a password must be typed. Otherwise, if that box is checked, the stored
    ''' password is filled in and its box locked.
    ''' </summary>
    Private Sub Form_Password_Show()
        If Password_TBox = "" Then
            Form_Password.Label_Password.Enabled = True
            Form_Password.TextBox_Password.Enabled = True
            Form_Password.TextBox_Password.Text = ""
            Form_Password.CheckBox_Use_last_password.Enabled = False
            Form_Password.CheckBox_Use_last_password.Checked = False
            Exit Sub
        End If
        If Form_Password.CheckBox_Use_last_password.Checked Then
            Form_Password.Label_Password.Enabled = False
            Form_Password.TextBox_Password.Enabled = False
            Form_Password.TextBox_Password.Text = Password_TBox
            Form_Password.CheckBox_Use_last_password.Enabled = True
            Form_Password.CheckBox_Use_last_password.Checked = True
        Else
            Form_Password.Label_Password.Enabled = True
            Form_Password.TextBox_Password.Enabled = True
            Form_Password.TextBox_Password.Text = ""
            Form_Password.CheckBox_Use_last_password.Enabled = True
        End If
    End Sub

    ' Password algorithm
    Public Sub OkPassword()
        ' Sends the eight characters of Password_Dev one per message, each as a two-digit hex
        ' address 01–08, the character code in hex, then "W". It then sends a checksum to address
        ' 0C and, depending on PasswordIndex, a final command.
        Dim Asci_code As Integer
        Dim Check_Sum As Integer = 0
        ' Mid is 1-based, and Password_Dev must hold at least eight characters; Asc on the empty
        ' string that Mid returns past the end throws.
        For i = 1 To 8
            Asci_code = Asc(Mid(Password_Dev, i, 1))
            Check_Sum += Asci_code
            Send_Message(Hex(i).PadLeft(2, "0"c) + Hex(Asci_code).PadLeft(2, "0"c) + "W")
        Next i

        ' The checksum makes the code sum plus checksum a multiple of 256. The outer Mod turns a
        ' remainder of 0 into 0 instead of 256. Example: codes summing to 600 give 600 mod 256 =
        ' 88, and 256 - 88 = 168, sent as "0CA8W".
        Check_Sum = (256 - (Check_Sum Mod 256)) Mod 256
        Send_Message("0C" + Hex(Check_Sum).PadLeft(2, "0"c) + "W")

        ' PasswordIndex 3 is set by both write flows and sends "0032W"; its echo "W0032" starts
        ' the data write in RsMess. Index 4 sends nothing more, and any other value sends "0031W".
        If PasswordIndex = 3 Then
            Send_Message("0032W")
        ElseIf Not PasswordIndex = 4 Then
            Send_Message("0031W")
        End If
    End Sub

    ' Search Serial Ports
    Public Function ComPortOpen() As Boolean

        ' The port is closed first so its PortName can be reassigned. The result starts as True
        ' and is cleared on each failure path.
        COMPort.Close()
        ComPortOpen = True
        Dim device As ManagementObject
        Dim collection As ManagementObjectCollection
        ' WMI query over Win32_SerialPort. Each returned object exposes Description, PNPDeviceID
        ' and DeviceID.
        Dim searcher As New ManagementObjectSearcher("Select * from Win32_SerialPort")
        collection = searcher.Get()
        Dim ComPortPGMCounter As Integer = 0

        For Each device In collection
            ' A port counts only if its description and the first 21 characters of its PNPDeviceID
            ' equal fixed values. ComPgm keeps the DeviceID of the last match, for example "COM5".
            If device("Description") = "Brirobex-bg Programmer" And Mid(device("PNPDeviceID"), 1, 21) = "USB\VID_04D8&PID_494B" Then
                ComPortPGMCounter = ComPortPGMCounter + 1
                ComPgm = device("DeviceID")
            End If
        Next
        collection.Dispose()
        searcher.Dispose()

        ' Exactly one matching device is required; zero or several abort before the port is
        ' touched.
        If ComPortPGMCounter = 0 Then
            MsgBox("USB Programmer not found !", vbCritical Or vbApplicationModal Or vbOKOnly, Me.ProductName)
            ComPortOpen = False
            Exit Function
        End If
        If ComPortPGMCounter > 1 Then
            MsgBox("More than one USB Programmer connected !", vbCritical Or vbApplicationModal Or vbOKOnly, Me.ProductName)
            ComPortOpen = False
            Exit Function
        End If


        ' The port runs at 9600 baud, and blocking reads and writes give up after two seconds.
        COMPort.PortName = ComPgm
        COMPort.BaudRate = 9600
        COMPort.WriteTimeout = 2000
        COMPort.ReadTimeout = 2000
        Try
            ' Open throws if another program holds the port. That case is reported as busy and
            ' returns False.
            COMPort.Open()
            ' The action buttons stay disabled while the port is open, and ComPortClose re-enables
            ' them.
            Button_Read_Setttings.Enabled = False
            Button_Write_Settings.Enabled = False
            Button_Write_Settings_whit_Password.Enabled = False
            ' The buffer pointers, send flag and partial reply are cleared so nothing left from an
            ' earlier session is replayed or parsed.
            PWrComBuf = 0
            PRdComBuf = 0
            ComSendFlag = False
            Message = ""
            FlagSerPortTimer = True
            TimerSerialPort.Enabled = True

        Catch ex As Exception
            MsgBox("USB Programmer is busy ! ", vbCritical Or vbApplicationModal Or vbOKOnly, Me.ProductName)
            ComPortOpen = False
        End Try
    End Function

    ''' <summary>
    ''' Runs on a serial worker thread. Each byte goes into the shared RXByte, and Me.Invoke runs
    ''' RsMess on the UI thread, waiting until it returns. RXByte is therefore not overwritten
    ''' before RsMess reads it. The loop drains all pending bytes, and any exception, such as a read
    ''' timeout, is swallowed.
    ''' </summary>
    Private Sub COMPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COMPort.DataReceived
        Try
            Do
                RXByte = COMPort.ReadByte
                Try
                    ' The inner Catch drops a failed Invoke, for example once the form's handle is
                    ' gone, so the loop keeps reading.
                    Me.Invoke(New MethodInvoker(AddressOf RsMess))
                Catch

                End Try

            Loop While COMPort.BytesToRead <> 0
        Catch

        End Try
    End Sub

    'Thread Close COM port
    Private Sub ComPortCloseTr()
        ' Runs on its own thread, started by ComPortClose.
        If COMPort.IsOpen = True Then
            COMPort.Close()
        End If
    End Sub

    ' Close Serial Port
    Private Sub ComPortClose()
        Dim CloseThread As System.Threading.Thread

        ' Closing on a separate thread keeps the UI thread free. A DataReceived handler blocked in
        ' Me.Invoke would otherwise wait on a UI thread that is itself waiting inside Close.
        CloseThread = New System.Threading.Thread(AddressOf ComPortCloseTr)
        CloseThread.Start()

        ' State is reset and the controls are re-enabled at once, without waiting for the close
        ' thread to finish.
        PWrComBuf = 0
        PRdComBuf = 0
        ComSendFlag = False
        Message = ""
        TimerSerialPort.Enabled = False
        Me.Enabled = True
        Button_Read_Setttings.Enabled = True
        Button_Write_Settings.Enabled = True
        Button_Write_Settings_whit_Password.Enabled = True
    End Sub

    ' Proccess messages received from serial port
    Private Sub RsMess()
        Dim Letter As String
        Dim Letter2 As String
        Dim XSignal As Short
        Dim XGPRSstat As Integer
        Dim XGPRSstat_m As String
        Dim Address As Integer
        Dim value As Integer
        Dim WriteAddress As Integer
        Dim check_sum As Integer
        Dim temp_byte As Integer
        Dim j As Integer


        ' Set on every received byte, including the carriage return.
        FlagSerPortTimer = True

        ' Byte 13 (carriage return) ends a reply; any other byte is appended to Message and
        ' nothing else happens.
        If RXByte = 13 Then
            ComSendFlag = False
            Send_Message("")
            ' Mid returns an empty string when Message is shorter than the position asked for, so
            ' an empty reply gives empty Letter and Letter2.
            Letter = Mid(Message, 1, 1)
            Letter2 = Mid(Message, 2, 1)
            ' Lines starting with "<" are status reports. The payload starts at the third
            ' character, and Len - 3 drops the last character: "<2ABCx" yields "ABC".
            If Letter = "<" Then
                Select Case Letter2
                    Case "1"
                        ' The last five messages scroll down one label each before the newest is
                        ' shown.
                        Label_Msg5.Text = Label_Msg4.Text
                        Label_Msg4.Text = Label_Msg3.Text
                        Label_Msg3.Text = Label_Msg2.Text
                        Label_Msg2.Text = Label_LastMsg.Text
                        Label_LastMsg.Text = Mid(Message, 3, Len(Message) - 3)
                    Case "2"
                        Label_Operator.Text = Mid(Message, 3, Len(Message) - 3)
                    Case "3"
                        ' The level is shown as -(113 - 2X) dBm, and the gray part of the
                        ' five-character bar grows as X falls. Example: X = 20 gives "-73 dBm" and
                        ' falls in the > 15 branch, graying the last two characters. Values from
                        ' 26 to 31 leave all five uncoloured, and values above 31 or at most 0
                        ' show "No Signal".
                        XSignal = Convert.ToInt16(Mid(Message, 3, Len(Message) - 3))
                        RichTextBox_Signal.Clear()
                        RichTextBox_Signal.Text = Chr(149) & Chr(149) & Chr(149) & Chr(149) & Chr(149)
                        If XSignal > 31 Then
                            Label_Signal.Text = "No Signal"
                            RichTextBox_Signal.Select(0, 5)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        ElseIf XSignal > 25 Then
                            Label_Signal.Text = "-" + (113 - (2 * XSignal)).ToString + " dBm"
                        ElseIf XSignal > 20 Then
                            Label_Signal.Text = "-" + (113 - (2 * XSignal)).ToString + " dBm"
                            RichTextBox_Signal.Select(4, 1)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        ElseIf XSignal > 15 Then
                            Label_Signal.Text = "-" + (113 - (2 * XSignal)).ToString + " dBm"
                            RichTextBox_Signal.Select(3, 2)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        ElseIf XSignal > 10 Then
                            Label_Signal.Text = "-" + (113 - (2 * XSignal)).ToString + " dBm"
                            RichTextBox_Signal.Select(2, 3)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        ElseIf XSignal > 0 Then
                            Label_Signal.Text = "-" + (113 - (2 * XSignal)).ToString + " dBm"
                            RichTextBox_Signal.Select(1, 4)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        Else
                            Label_Signal.Text = "No Signal"
                            RichTextBox_Signal.Select(0, 5)
                            RichTextBox_Signal.SelectionColor = Color.Gray
                        End If
                    Case "4"
                        Try
                            ' The state code is the character code of the third character. A
                            ' shorter Message makes Chars throw, which the empty Catch ignores.
                            XGPRSstat = Asc(Message.Chars(2))
                            ' A line is appended only when the code differs from OldGPRSstat. A
                            ' code without a Case, for example 13, appends an empty line.
                            If Not XGPRSstat = OldGPRSstat Then
                                OldGPRSstat = XGPRSstat
                                XGPRSstat_m = ""
                                Select Case XGPRSstat
                                    Case 1
                                        XGPRSstat_m = "Initializating..."
                                    Case 2
                                        XGPRSstat_m = "Checking SIM"
                                    Case 3
                                        XGPRSstat_m = "SIM PIN required"
                                    Case 4
                                        XGPRSstat_m = "SIM PIN OK"
                                    Case 5
                                        XGPRSstat_m = "SIM PUK required"
                                    Case 6
                                        XGPRSstat_m = "SIM not inserted"
                                    Case 7
                                        XGPRSstat_m = "Wrong PIN code"
                                    Case 8
                                        XGPRSstat_m = "Wrong PUK code"
                                    Case 9
                                        XGPRSstat_m = "SIM failure"
                                    Case 10
                                        XGPRSstat_m = "Shut Down"
                                    Case 11
                                        XGPRSstat_m = "Searching for network..."
                                    Case 12
                                        XGPRSstat_m = "GPRS network connected"
                                    Case 14
                                        XGPRSstat_m = "Checking again..."
                                End Select

                                TextBox_GPRSStatus.AppendText(XGPRSstat_m & Environment.NewLine)
                            End If
                        Catch ex As Exception

                        End Try
                End Select
                ' Status lines are consumed here and never reach the length dispatch below.
                Message = ""
                Exit Sub
            End If
            ' Other replies are dispatched by length: 1 for control characters, 3 for the firmware
            ' reply, 5 for address/value replies. Any other length is dropped.
            Select Case Len(Message)
                Case 1
                    Select Case Letter
                        Case "U"
                            Select Case PasswordIndex
                                Case 0
                                    ' The read flow queues 224 "R" requests for addresses 32–255
                                    ' ("20R" to "FFR") and 256 "r" requests for 0–255 ("00r" to
                                    ' "FFr"). The reply to the last one, "rFF", ends the read.
                                    For j = 32 To 255
                                        Send_Message(Hex(j).PadLeft(2, "0"c) + "R")
                                    Next j

                                    For j = 0 To 255
                                        Send_Message(Hex(j).PadLeft(2, "0"c) + "r")
                                    Next j
                                Case 1
                                    ' A plain write sends Password_Dev through OkPassword with
                                    ' PasswordIndex 3, so the sequence ends with "0032W".
                                    PasswordIndex = 3
                                    Password_Dev = "        "
                                    Call OkPassword()
                                Case 2
                                    ' The timer stops and the form stays disabled while the
                                    ' new-password dialog is open. PasswordIndex 3 is set now so
                                    ' that the later OkPassword call ends with "0032W".
                                    PasswordIndex = 3
                                    Form_Password.Label_Password_Info.Text = "Please enter NEW password."
                                    Form_Password_Show()
                                    Me.Enabled = False
                                    TimerSerialPort.Enabled = False
                                    Form_Password.Show()
                            End Select
                        ' The device asks for a password, so the timer stops and the dialog opens.
                        Case "?"
                            ProgressBar1.Visible = False
                            TimerSerialPort.Enabled = False
                            Form_Password.Label_Password_Info.Text = "The device requires a password."
                            Form_Password_Show()
                            Me.Enabled = False
                            Form_Password.Show()
                        Case "#"
                            ProgressBar1.Visible = False
                            ' Index 4 means a later OkPassword call sends no command after the
                            ' checksum.
                            PasswordIndex = 4
                            MsgBox("Communication error!", vbCritical Or vbApplicationModal Or vbOKOnly, Me.ProductName)
                    End Select
                Case 3
                    Select Case Letter
                        Case "G"
                            ' A three-character reply starting with "G" is shown in full as the
                            ' firmware string and triggers OkPassword with Password_Dev.
                            ToolStripTextBox1.Text = "  Firmware:  " + Message
                    End Select
                    If Letter = "G" Then
                        Password_Dev = "        "
                        Call OkPassword()
                        If PasswordIndex = 0 Then
                            If Letter = "U" Then
                                ReadRam(32) = 0
                            Else
                                ReadRam(32) = 1
                            End If
                        End If
                    End If
                Case 5
                    ' Five-character replies are a letter, a two-digit hex address and a two-digit
                    ' hex value. "R2A3F" gives Address 42 and value 63, stored at ReadRam(10).
                    Address = Val("&H" + Mid(Message, 2, 2))
                    value = Val("&H" + Mid(Message, 4, 2))
                    ' Page-one replies are stored with an offset of 32, so address 32 lands in
                    ' ReadRam(0). Address 255 gives 223 * 100 / 478 = 46.65, which rounds to 47 on
                    ' assignment to the Integer Value.
                    If Letter = "R" And Address >= 32 And Address <= 255 Then
                        ReadRam(Address - 32) = value
                        ProgressBar1.Value = (Address - 32) * 100 / (510 - 32)

                    End If

                    ' Page two continues the bar from there: address 0 gives about 47, and address
                    ' 255 gives (255 + 223) * 100 / 478 = 100.
                    If Letter = "r" And Address >= 0 And Address <= 255 Then
                        ReadRamPage2(Address) = value
                        ProgressBar1.Value = (Address + 256 - 32 - 1) * 100 / (510 - 32)
                    End If

                    ' Write echoes use a span of 343: page-one address 255 gives 223 * 100 / 343 =
                    ' 65.
                    If Letter = "W" And Address >= 32 And Address <= 255 Then
                        ProgressBar1.Value = (Address - 32) * 100 / (375 - 32)
                    End If

                    ' Page-two address 131, the last one sent, gives (131 + 212) * 100 / 343 =
                    ' 100.
                    If Letter = "w" And Address >= 0 And Address <= 255 Then
                        ProgressBar1.Value = (Address + 212) * 100 / (375 - 32)
                    End If

                    ' "rFF" answers the last queued read. The buffers are copied to the screen,
                    ' the exchange ends and "0045W" is sent.
                    If Mid(Message, 1, 3) = "rFF" Then

                        Call Ram2screen()
                        ProgressBar1.Visible = False
                        TimerSerialPort.Enabled = False
                        PasswordIndex = 4
                        Me.Enabled = True
                        MsgBox("Read setttings successful.", vbInformation Or vbApplicationModal Or vbOKOnly, Me.ProductName)
                        Send_Message("0045W")

                    ElseIf Message = "W0032" Then
                        ' The echo of "0032W" starts the data write. The checksum covers page-one
                        ' addresses 32–255 and page-two addresses 0–255, but only 32–240 and 0–131
                        ' are sent. Each buffer entry is a two-hex-digit string: address 32
                        ' holding "3F" is sent as "203FW" and adds 63 to the sum.
                        check_sum = 0
                        WriteAddress = 32
                        While WriteAddress <= 240
                            temp_byte = Val("&H" + WriteRam(WriteAddress - 32))
                            check_sum += temp_byte
                            Send_Message(Hex(WriteAddress).PadLeft(2, "0"c) + WriteRam(WriteAddress - 32) + "W")
                            WriteAddress += 1
                        End While
                        ' Addresses 241–255 of page one are counted in the checksum but not sent.
                        WriteAddress = 241
                        While WriteAddress <= 255
                            temp_byte = Val("&H" + WriteRam(WriteAddress - 32))
                            check_sum += temp_byte
                            WriteAddress += 1
                        End While

                        WriteAddress = 0
                        While WriteAddress <= 131
                            temp_byte = Val("&H" + WriteRamPage2(WriteAddress))
                            check_sum += temp_byte
                            Send_Message(Hex(WriteAddress).PadLeft(2, "0"c) + WriteRamPage2(WriteAddress) + "w")
                            WriteAddress += 1
                        End While

                        ' Addresses 132–255 of page two are counted in the checksum but not sent.
                        WriteAddress = 132
                        While WriteAddress <= 255
                            temp_byte = Val("&H" + WriteRamPage2(WriteAddress))
                            check_sum += temp_byte
                            WriteAddress += 1
                        End While

                        ' Same checksum rule as OkPassword, sent to address 0C and followed by
                        ' "0033W", whose echo ends the write.
                        check_sum = (256 - (check_sum Mod 256)) Mod 256
                        Send_Message("0C" + Hex(check_sum).PadLeft(2, "0"c) + "W")
                        Send_Message("0033W")

                    ElseIf Message = "W0033" Then
                        ' The echo of "0033W" finishes the write: "0046W" is sent and the form is
                        ' handed back to the user.
                        PasswordIndex = 4
                        TextBox_GPRSStatus.AppendText("Restarting device..." & Environment.NewLine)

                        Send_Message("0046W")

                        ProgressBar1.Visible = False
                        TimerSerialPort.Enabled = False
                        Me.Enabled = True
                        PasswordIndex = 4
                        MsgBox("Write setttings successful.", vbInformation Or vbApplicationModal Or vbOKOnly, Me.ProductName)
                    End If

            End Select
            ' Message is cleared after every terminated reply, including lengths that no branch
            ' handled.
            Message = ""
        Else
            Message = Message & Chr(RXByte)
        End If

    End Sub

End Class

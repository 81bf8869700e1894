' Copies the settings shown on the programmer form into the WriteRam and WriteRamPage2 buffers,
' one uppercase two-character hex string per byte, and keeps the form's controls enabled in step
' with those settings. Screen2ram reads every field in a fixed order into fixed offsets. It hands
' each phone number to SMS_Number_To_Bytes for its seven-byte slot. The enable/disable helpers
' decide which inputs are editable, and for digital inputs they also fill the three-character type
' text that Screen2ram later reads. A timer tick handler treats a flag left cleared since the
' previous tick as no connected device and hands the form back to the user.
Option Explicit On

Imports System.IO.Ports

Partial Public Class Form_Programmer_GPRS_DalsaTia
  Inherits System.Windows.Forms.Form

  ' ////////////////////////////////////////////////////////////////////////// Screen to RAM
  Private Sub Screen2ram()
    ' Fills WriteRam offsets 0..208 and WriteRamPage2 offsets 0..131. Inputs must already be well
    ' formed: non-numeric text, an IP with fewer than four dotted parts, or a text box shorter
    ' than the characters read throws an exception. In that case the bytes already assigned stay
    ' written.
    Dim i As  Int32 = 0
    Dim TempInt32 as Int32
    Dim TempStrArr As String()
    Dim TempHex As String

    TempStrArr = TextBox_Server1_IP.Text.Split(".")
    WriteRam(0) = Hex(Convert.ToInt32(TempStrArr(0))).PadLeft(2, "0")
    WriteRam(1) = Hex(Convert.ToInt32(TempStrArr(1))).PadLeft(2, "0")
    WriteRam(2) = Hex(Convert.ToInt32(TempStrArr(2))).PadLeft(2, "0")
    WriteRam(3) = Hex(Convert.ToInt32(TempStrArr(3))).PadLeft(2, "0")
    TempStrArr = TextBox_Server1_Backup_IP.Text.Split(".")
    WriteRam(4) = Hex(Convert.ToInt32(TempStrArr(0))).PadLeft(2, "0")
    WriteRam(5) = Hex(Convert.ToInt32(TempStrArr(1))).PadLeft(2, "0")
    WriteRam(6) = Hex(Convert.ToInt32(TempStrArr(2))).PadLeft(2, "0")
    WriteRam(7) = Hex(Convert.ToInt32(TempStrArr(3))).PadLeft(2, "0")
    ' Ports are stored low byte first: 8080 is hex 1F90, so offset 8 gets 90 and offset 9 gets 1F.
    ' The four-digit split needs a value no larger than 65535 (FFFF).
    TempInt32 = Convert.ToInt32(TextBox_Server1_Port.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(8) = TempHex.Substring(2, 2)
    WriteRam(9) = TempHex.Substring(0, 2)
    TempInt32 = Convert.ToInt32(TextBox_Server1_Backup_Port.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(10) = TempHex.Substring(2, 2)
    WriteRam(11) = TempHex.Substring(0, 2)
    TempStrArr = TextBox_Server2_IP.Text.Split(".")
    WriteRam(12) = Hex(Convert.ToInt32(TempStrArr(0))).PadLeft(2, "0")
    WriteRam(13) = Hex(Convert.ToInt32(TempStrArr(1))).PadLeft(2, "0")
    WriteRam(14) = Hex(Convert.ToInt32(TempStrArr(2))).PadLeft(2, "0")
    WriteRam(15) = Hex(Convert.ToInt32(TempStrArr(3))).PadLeft(2, "0")
    TempStrArr = TextBox_Server2_Backup_IP.Text.Split(".")
    WriteRam(16) = Hex(Convert.ToInt32(TempStrArr(0))).PadLeft(2, "0")
    WriteRam(17) = Hex(Convert.ToInt32(TempStrArr(1))).PadLeft(2, "0")
    WriteRam(18) = Hex(Convert.ToInt32(TempStrArr(2))).PadLeft(2, "0")
    WriteRam(19) = Hex(Convert.ToInt32(TempStrArr(3))).PadLeft(2, "0")
    TempInt32 = Convert.ToInt32(TextBox_Server2_Port.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(20) = TempHex.Substring(2, 2)
    WriteRam(21) = TempHex.Substring(0, 2)
    TempInt32 = Convert.ToInt32(TextBox_Server2_Backup_Port.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(22) = TempHex.Substring(2, 2)
    WriteRam(23) = TempHex.Substring(0, 2)
    ' In VB, True converts to -1, so negating each checkbox gives 0 or 1. The six checkboxes take
    ' bits 7..2, and the protocol index times 2 sets bit 1 for index 0 or 1. Example: Server1 and
    ' Server2 enabled with protocol index 1 gives 128+32+2 = 162, hex A2.
    TempInt32 = (-CheckBox_Server1_Enable.Checked) * 128 + (-CheckBox_Server1_Backup_Enable.Checked) * 64 + (-CheckBox_Server2_Enable.Checked) * 32 + (-CheckBox_Server2_Backup_Enable.Checked) * 16 + (-CheckBox_SMS_Reset.Checked) * 8 + (-CheckBox_SMS_Restore_Report.Checked) * 4 + (ComboBox_Protocol_m.SelectedIndex * 2)
    WriteRam(24) = Hex(TempInt32).PadLeft(2, "0")
    ' The two test-period qualifier indexes occupy bits 7-6 and 5-4 (indexes up to 3 fit), and the
    ' four domain radio buttons set bits 3..0. Example: qualifiers 2 and 1 with only Server1 on
    ' domain gives 128+16+8 = 152, hex 98.
    TempInt32 = ComboBox_Server1_Test_Period_Qualifier.SelectedIndex * 64 + ComboBox_Server2_Test_Period_Qualifier.SelectedIndex * 16 + IIf(RadioButton_Server1_Domain.Checked, 8, 0) + IIf(RadioButton_Server1_Backup_Domain.Checked, 4, 0) + IIf(RadioButton_Server2_Domain.Checked, 2, 0) + IIf(RadioButton_Server2_Backup_Domain.Checked, 1, 0)
    WriteRam(25) = Hex(TempInt32).PadLeft(2, "0")
    ' Test periods use the same low-byte-first two-byte layout as the ports.
    TempInt32 = Convert.ToInt32(TextBox_Server1_Test_Period.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(26) = TempHex.Substring(2, 2)
    WriteRam(27) = TempHex.Substring(0, 2)
    TempInt32 = Convert.ToInt32(TextBox_Server2_Test_Period.Text)
    TempHex = Hex(TempInt32).PadLeft(4, "0")
    WriteRam(28) = TempHex.Substring(2, 2)
    WriteRam(29) = TempHex.Substring(0, 2)
    ' The account box is normalised in place, so the user sees the uppercase, zero-padded value;
    ' "a1" becomes "00A1" and offsets 30..33 get 30 30 41 31. Only the first four characters are
    ' stored.
    TextBox_Account_Number_m.Text = TextBox_Account_Number_m.Text.ToUpper
    TextBox_Account_Number_m.Text = TextBox_Account_Number_m.Text.PadLeft(4, "0")
    WriteRam(30) = Hex(Asc(TextBox_Account_Number_m.Text.Chars(0)))
    WriteRam(31) = Hex(Asc(TextBox_Account_Number_m.Text.Chars(1)))
    WriteRam(32) = Hex(Asc(TextBox_Account_Number_m.Text.Chars(2)))
    WriteRam(33) = Hex(Asc(TextBox_Account_Number_m.Text.Chars(3)))
    ' The selected index is stored as the ASCII code of its digit, so index 3 is written as 33,
    ' not 03.
    WriteRam(34) = Hex(Asc(CStr(ComboBox_System_m.SelectedIndex))).PadLeft(2, "0")
    ' Each digital input takes nine bytes: three type characters, two partition characters, three
    ' zone characters and the active-state index. DI1 starts at 35 and each later input starts 9
    ' bytes higher, ending at 79. The boxes must hold at least that many characters even when
    ' disabled.
    WriteRam(35) = Hex(Asc(TextBox_DI1_Type.Text.Chars(0)))
    WriteRam(36) = Hex(Asc(TextBox_DI1_Type.Text.Chars(1)))
    WriteRam(37) = Hex(Asc(TextBox_DI1_Type.Text.Chars(2)))
    WriteRam(38) = Hex(Asc(TextBox_DI1_Partition.Text.Chars(0)))
    WriteRam(39) = Hex(Asc(TextBox_DI1_Partition.Text.Chars(1)))
    WriteRam(40) = Hex(Asc(TextBox_DI1_Zone.Text.Chars(0)))
    WriteRam(41) = Hex(Asc(TextBox_DI1_Zone.Text.Chars(1)))
    WriteRam(42) = Hex(Asc(TextBox_DI1_Zone.Text.Chars(2)))
    WriteRam(43) = Hex(ComboBox_DI1_Active_State.SelectedIndex).PadLeft(2, "0")
    WriteRam(44) = Hex(Asc(TextBox_DI2_Type.Text.Chars(0)))
    WriteRam(45) = Hex(Asc(TextBox_DI2_Type.Text.Chars(1)))
    WriteRam(46) = Hex(Asc(TextBox_DI2_Type.Text.Chars(2)))
    WriteRam(47) = Hex(Asc(TextBox_DI2_Partition.Text.Chars(0)))
    WriteRam(48) = Hex(Asc(TextBox_DI2_Partition.Text.Chars(1)))
    WriteRam(49) = Hex(Asc(TextBox_DI2_Zone.Text.Chars(0)))
    WriteRam(50) = Hex(Asc(TextBox_DI2_Zone.Text.Chars(1)))
    WriteRam(51) = Hex(Asc(TextBox_DI2_Zone.Text.Chars(2)))
    WriteRam(52) = Hex(ComboBox_DI2_Active_State.SelectedIndex).PadLeft(2, "0")
    WriteRam(53) = Hex(Asc(TextBox_DI3_Type.Text.Chars(0)))
    WriteRam(54) = Hex(Asc(TextBox_DI3_Type.Text.Chars(1)))
    WriteRam(55) = Hex(Asc(TextBox_DI3_Type.Text.Chars(2)))
    WriteRam(56) = Hex(Asc(TextBox_DI3_Partition.Text.Chars(0)))
    WriteRam(57) = Hex(Asc(TextBox_DI3_Partition.Text.Chars(1)))
    WriteRam(58) = Hex(Asc(TextBox_DI3_Zone.Text.Chars(0)))
    WriteRam(59) = Hex(Asc(TextBox_DI3_Zone.Text.Chars(1)))
    WriteRam(60) = Hex(Asc(TextBox_DI3_Zone.Text.Chars(2)))
    WriteRam(61) = Hex(ComboBox_DI3_Active_State.SelectedIndex).PadLeft(2, "0")
    WriteRam(62) = Hex(Asc(TextBox_DI4_Type.Text.Chars(0)))
    WriteRam(63) = Hex(Asc(TextBox_DI4_Type.Text.Chars(1)))
    WriteRam(64) = Hex(Asc(TextBox_DI4_Type.Text.Chars(2)))
    WriteRam(65) = Hex(Asc(TextBox_DI4_Partition.Text.Chars(0)))
    WriteRam(66) = Hex(Asc(TextBox_DI4_Partition.Text.Chars(1)))
    WriteRam(67) = Hex(Asc(TextBox_DI4_Zone.Text.Chars(0)))
    WriteRam(68) = Hex(Asc(TextBox_DI4_Zone.Text.Chars(1)))
    WriteRam(69) = Hex(Asc(TextBox_DI4_Zone.Text.Chars(2)))
    WriteRam(70) = Hex(ComboBox_DI4_Active_State.SelectedIndex).PadLeft(2, "0")
    WriteRam(71) = Hex(Asc(TextBox_DI5_Type.Text.Chars(0)))
    WriteRam(72) = Hex(Asc(TextBox_DI5_Type.Text.Chars(1)))
    WriteRam(73) = Hex(Asc(TextBox_DI5_Type.Text.Chars(2)))
    WriteRam(74) = Hex(Asc(TextBox_DI5_Partition.Text.Chars(0)))
    WriteRam(75) = Hex(Asc(TextBox_DI5_Partition.Text.Chars(1)))
    WriteRam(76) = Hex(Asc(TextBox_DI5_Zone.Text.Chars(0)))
    WriteRam(77) = Hex(Asc(TextBox_DI5_Zone.Text.Chars(1)))
    WriteRam(78) = Hex(Asc(TextBox_DI5_Zone.Text.Chars(2)))
    WriteRam(79) = Hex(ComboBox_DI5_Active_State.SelectedIndex).PadLeft(2, "0")
    ' The SMS type index fills bits 7-6 and the DI5..DI1 SMS checkboxes fill bits 4..0. Example:
    ' type 2 with DI1 and DI3 ticked gives 128+4+1 = 133, hex 85.
    TempInt32 = ComboBox_SMS_Type.SelectedIndex * 64 + (-CheckBox_DI5_SMS.Checked) * 16 + (-CheckBox_DI4_SMS.Checked) * 8 + (-CheckBox_DI3_SMS.Checked) * 4 + (-CheckBox_DI2_SMS.Checked) * 2 + (-CheckBox_DI1_SMS.Checked)
    WriteRam(80) = Hex(TempInt32).PadLeft(2, "0")
    ' The phone numbers get seven-byte slots at 81, 88, 95, 102 and 109. Len is the text length
    ' minus one because SMS_Number_To_Bytes skips the first character, so an empty box passes -1.
    SMS_Number_To_Bytes(TextBox_SMS_Num1.Text, TextBox_SMS_Num1.Text.Length - 1, 81)
    SMS_Number_To_Bytes(TextBox_SMS_Num2.Text, TextBox_SMS_Num2.Text.Length - 1, 88)
    SMS_Number_To_Bytes(TextBox_SMS_Num3.Text, TextBox_SMS_Num3.Text.Length - 1, 95)
    SMS_Number_To_Bytes(TextBox_SMS_Num4.Text, TextBox_SMS_Num4.Text.Length - 1, 102)
    SMS_Number_To_Bytes(TextBox_SMS_Num5.Text, TextBox_SMS_Num5.Text.Length - 1, 109)
    ' Text fields are stored as one ASCII byte per character, then 00 up to the field size. APN
    ' takes 33 bytes at 116..148, user name 21 at 149..169, password 21 at 170..190, PIN 9 at
    ' 191..199 and PUK 9 at 200..208. The empty branch gives the same bytes the filled branch
    ' would give for zero characters.
    If (TextBox_GPRS_APN.Text.Length > 0) Then
      For i = 0 To TextBox_GPRS_APN.Text.Length - 1
        WriteRam(116 + i) = Hex(Asc(TextBox_GPRS_APN.Text.Chars(i)))
      Next
      For i = TextBox_GPRS_APN.Text.Length To 32
        WriteRam(116 + i) = "00"
      Next
    Else
      For i = 0 To 32
        WriteRam(116 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_GPRS_APN_Username.Text.Length > 0) Then
      For i = 0 To TextBox_GPRS_APN_Username.Text.Length - 1
        WriteRam(149 + i) = Hex(Asc(TextBox_GPRS_APN_Username.Text.Chars(i)))
      Next
      For i = TextBox_GPRS_APN_Username.Text.Length To 20
        WriteRam(149 + i) = "00"
      Next
    Else
      For i = 0 To 20
        WriteRam(149 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_GPRS_APN_Password.Text.Length > 0) Then
      For i = 0 To TextBox_GPRS_APN_Password.Text.Length - 1
        WriteRam(170 + i) = Hex(Asc(TextBox_GPRS_APN_Password.Text.Chars(i)))
      Next
      For i = TextBox_GPRS_APN_Password.Text.Length To 20
        WriteRam(170 + i) = "00"
      Next
    Else
      For i = 0 To 20
        WriteRam(170 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_GPRS_PIN.Text.Length > 0) Then
      For i = 0 To TextBox_GPRS_PIN.Text.Length - 1
        WriteRam(191 + i) = Hex(Asc(TextBox_GPRS_PIN.Text.Chars(i)))
      Next
      For i = TextBox_GPRS_PIN.Text.Length To 8
        WriteRam(191 + i) = "00"
      Next
    Else
      For i = 0 To 8
        WriteRam(191 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_GPRS_PUK.Text.Length > 0) Then
      For i = 0 To TextBox_GPRS_PUK.Text.Length - 1
        WriteRam(200 + i) = Hex(Asc(TextBox_GPRS_PUK.Text.Chars(i)))
      Next
      For i = TextBox_GPRS_PUK.Text.Length To 8
        WriteRam(200 + i) = "00"
      Next
    Else
      For i = 0 To 8
        WriteRam(200 + i) = "00"
      Next
    End If
    i = 0
    ' Domain names go to the second buffer as four 33-byte zero-filled fields at 0, 33, 66 and 99.
    If (TextBox_Server1_Domain.Text.Length > 0) Then
      For i = 0 To TextBox_Server1_Domain.Text.Length - 1
        WriteRamPage2(0 + i) = Hex(Asc(TextBox_Server1_Domain.Text.Chars(i)))
      Next
      For i = TextBox_Server1_Domain.Text.Length To 32
        WriteRamPage2(0 + i) = "00"
      Next
    Else
      For i = 0 To 32
        WriteRamPage2(0 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_Server1_Backup_Domain.Text.Length > 0) Then
      For i = 0 To TextBox_Server1_Backup_Domain.Text.Length - 1
        WriteRamPage2(33 + i) = Hex(Asc(TextBox_Server1_Backup_Domain.Text.Chars(i)))
      Next
      For i = TextBox_Server1_Backup_Domain.Text.Length To 32
        WriteRamPage2(33 + i) = "00"
      Next
    Else
      For i = 0 To 32
        WriteRamPage2(33 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_Server2_Domain.Text.Length > 0) Then
      For i = 0 To TextBox_Server2_Domain.Text.Length - 1
        WriteRamPage2(66 + i) = Hex(Asc(TextBox_Server2_Domain.Text.Chars(i)))
      Next
      For i = TextBox_Server2_Domain.Text.Length To 32
        WriteRamPage2(66 + i) = "00"
      Next
    Else
      For i = 0 To 32
        WriteRamPage2(66 + i) = "00"
      Next
    End If
    i = 0
    If (TextBox_Server2_Backup_Domain.Text.Length > 0) Then
      For i = 0 To TextBox_Server2_Backup_Domain.Text.Length - 1
        WriteRamPage2(99 + i) = Hex(Asc(TextBox_Server2_Backup_Domain.Text.Chars(i)))
      Next
      For i = TextBox_Server2_Backup_Domain.Text.Length To 32
        WriteRamPage2(99 + i) = "00"
      Next
    Else
      For i = 0 To 32
        WriteRamPage2(99 + i) = "00"
      Next
    End If

  End Sub

  Private Sub TimerSerialPort_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSerialPort.Tick

    ' Each tick clears FlagSerPortTimer, so the timeout fires only when a tick finds the flag
    ' still clear, meaning nothing set it since the previous tick. Leaving it True on timeout
    ' means that, once the timer is enabled again, its first tick only clears the flag, so
    ' reporting takes at least two ticks.
    If Not FlagSerPortTimer Then
      FlagSerPortTimer = True
      ProgressBar1.Visible = False
      PasswordIndex = 4
      TimerSerialPort.Enabled = False
      Me.Enabled = True
      MsgBox("No device connected !", vbCritical + vbOKOnly, Me.ProductName)
    Else
      FlagSerPortTimer = False
    End If

  End Sub

  ''' <summary>
  ''' Show opens the box modelessly, so the main form stays usable while it is open.
  ''' </summary>
  Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
    AboutBox.Show()
  End Sub

  ''' <summary>
  ''' Writes exactly seven bytes at Index from the characters of Num after the first. Each following
  ''' pair of characters is parsed as hex, so digits pass through unchanged ("12" stays 12), and a
  ''' non-hex character throws. Len counts the characters after the first; more than 14 would run
  ''' past the seven-byte slot.
  ''' </summary>
  Private Sub SMS_Number_To_Bytes(ByVal Num As String, ByVal Len As Int32, ByVal Index As Int32)

    ' An empty box is written as an F0 marker followed by six 00 bytes.
    If (Len = -1) Then
      Dim i As Int32 = 0
      WriteRam(Index + i) = "F0"
      i = i + 1
      While (i < 7)
        WriteRam(Index + i) = "00"
        i = i + 1
      End While
      Exit Sub
    End If

    Dim j As Int32
    Dim m As Int32

    ' For an even count, "+123456" (Len 6) gives 12 34 56 F0 00 00 00. F0 marks the end only when
    ' fewer than 7 bytes are used, so 14 digits fill the slot with no marker. Len 0 leaves j at 0
    ' after the empty loop, giving the same bytes as an empty box.
    If ((Len Mod 2) = 0) Then
      For j = 0 To (Len \ 2) - 1
        WriteRam(Index + j) = Hex(Convert.ToInt32(Num.Substring(1 + (j * 2), 2), 16)).PadLeft(2, "0")
      Next j
      If j < 7 Then
        WriteRam(Index + j) = "F0"
        j = j + 1
      End If
      While (j < 7)
        WriteRam(Index + j) = "00"
        j = j + 1
      End While
    Else
      ' For an odd count, the last digit is paired with an F nibble instead of an F0 marker;
      ' "+12345" (Len 5) gives 12 34 5F 00 00 00 00. When Len is 1 both branches write the same
      ' byte, since the empty loop leaves m at 0.
      m = 0
      If Len > 1 Then
        For m = 0 To (Len \ 2) - 1
          WriteRam(Index + m) = Hex(Convert.ToInt32(Num.Substring(1 + (m * 2), 2), 16)).PadLeft(2, "0")
        Next m
        WriteRam(Index + m) = Hex(Convert.ToInt32(Num.Substring(1 + (m * 2), 1) & "F", 16)).PadLeft(2, "0")
      Else
        WriteRam(Index + m) = Hex(Convert.ToInt32(Num.Substring(1 + (m * 2), 1) & "F", 16)).PadLeft(2, "0")
      End If
      ' This moves past the byte just written so the zero fill starts after it.
      m = m + 1
      While (m < 7)
        WriteRam(Index + m) = "00"
        m = m + 1
      End While
    End If

  End Sub

  ''' <summary>
  ''' The SMS checkbox is usable only when the SMS type index is above 1 and the input's
  ''' active-state index is below 3. So type 2 with state 2 enables it, while type 1 disables it in
  ''' every state.
  ''' </summary>
  Private Sub SMS_Report_EnableDisable_Check(ByVal ActiveState_ComboBox As System.Windows.Forms.ComboBox, ByVal SMS_CheckBox As System.Windows.Forms.CheckBox)

    If ((ComboBox_SMS_Type.SelectedIndex > 1) And (ActiveState_ComboBox.SelectedIndex < 3)) Then
      SMS_CheckBox.Enabled = True
    Else
      SMS_CheckBox.Enabled = False
    End If

  End Sub

  ''' <summary>
  ''' For every type except index 11, the box is locked and filled with the first three characters
  ''' of the chosen item. Those are the characters Screen2ram writes for the input, so each item's
  ''' text needs at least three characters. Index 11 lets the user type them.
  ''' </summary>
  Private Sub Digital_Input_Type_Change(ByVal Type_ComboBox As System.Windows.Forms.ComboBox, ByVal Type_TextBox As System.Windows.Forms.TextBox)

    If (Type_ComboBox.SelectedIndex <> 11) Then
      Type_TextBox.Enabled = False
      Type_TextBox.Text = Type_ComboBox.Text.Substring(0, 3)
    Else
      Type_TextBox.Enabled = True
    End If

  End Sub

  ''' <summary>
  ''' Applies an input's active state to its row. Below 2, which includes no selection (-1),
  ''' everything is enabled; 2 forces type item 6 and locks the type; higher values disable the row.
  ''' The helper calls come after the blanket enables so their narrower rules win.
  ''' </summary>
  Private Sub Digital_Input_ActiveState_Change(ByVal ActiveState_ComboBox As System.Windows.Forms.ComboBox, ByVal Type_Label As System.Windows.Forms.Label, _
                                               ByVal Type_ComboBox As System.Windows.Forms.ComboBox, ByVal Type_TextBox As System.Windows.Forms.TextBox, _
                                               ByVal Partition_Label As System.Windows.Forms.Label, ByVal Partition_TextBox As System.Windows.Forms.TextBox, _
                                               ByVal Zone_Label As System.Windows.Forms.Label, ByVal Zone_TextBox As System.Windows.Forms.TextBox, _
                                               ByVal SMS_CheckBox As System.Windows.Forms.CheckBox)

    If (ActiveState_ComboBox.SelectedIndex < 2) Then
      Type_Label.Enabled = True
      Type_ComboBox.Enabled = True
      Type_TextBox.Enabled = True
      Partition_Label.Enabled = True
      Partition_TextBox.Enabled = True
      Zone_Label.Enabled = True
      Zone_TextBox.Enabled = True
      SMS_CheckBox.Enabled = True
      Digital_Input_Type_Change(Type_ComboBox, Type_TextBox)
      SMS_Report_EnableDisable_Check(ActiveState_ComboBox, SMS_CheckBox)
    Else
      ' Setting SelectedIndex to 6 before Digital_Input_Type_Change makes the type box take item
      ' 6's three characters, since 6 is not 11.
      If (ActiveState_ComboBox.SelectedIndex = 2) Then
        Type_Label.Enabled = True
        Type_ComboBox.Enabled = False
        Type_ComboBox.SelectedIndex = 6
        Type_TextBox.Enabled = False
        Partition_Label.Enabled = True
        Partition_TextBox.Enabled = True
        Zone_Label.Enabled = True
        Zone_TextBox.Enabled = True
        SMS_CheckBox.Enabled = True
        Digital_Input_Type_Change(Type_ComboBox, Type_TextBox)
        SMS_Report_EnableDisable_Check(ActiveState_ComboBox, SMS_CheckBox)
      Else
        ' Disabled boxes keep their text, and Screen2ram still reads them, so they must keep the
        ' required characters.
        Type_Label.Enabled = False
        Type_ComboBox.Enabled = False
        Type_TextBox.Enabled = False
        Partition_Label.Enabled = False
        Partition_TextBox.Enabled = False
        Zone_Label.Enabled = False
        Zone_TextBox.Enabled = False
        SMS_CheckBox.Enabled = False
      End If
    End If

  End Sub

  ''' <summary>
  ''' Enables exactly one of the server's IP and domain boxes. Screen2ram converts the IP box in
  ''' either mode, so a disabled IP box must still hold a valid dotted address. The domain radio
  ''' state is what byte 25 records.
  ''' </summary>
  Private Sub Server1_IP_Domain_Change()

    If (RadioButton_Server1_IP.Checked) Then
      TextBox_Server1_Domain.Enabled = False
      TextBox_Server1_IP.Enabled = True
    Else
      TextBox_Server1_Domain.Enabled = True
      TextBox_Server1_IP.Enabled = False
    End If

  End Sub

  ''' <summary>
  ''' Same switch for the Server1 backup address and its domain box.
  ''' </summary>
  Private Sub Server1_Backup_IP_Domain_Change()

    If (RadioButton_Server1_Backup_IP.Checked) Then
      TextBox_Server1_Backup_Domain.Enabled = False
      TextBox_Server1_Backup_IP.Enabled = True
    Else
      TextBox_Server1_Backup_Domain.Enabled = True
      TextBox_Server1_Backup_IP.Enabled = False
    End If

  End Sub

  Private Sub Server2_IP_Domain_Change()

    If (RadioButton_Server2_IP.Checked) Then
      TextBox_Server2_Domain.Enabled = False
      TextBox_Server2_IP.Enabled = True
    Else
      TextBox_Server2_Domain.Enabled = True
      TextBox_Server2_IP.Enabled = False
    End If

  End Sub

  ''' <summary>
  ''' Same switch for the Server2 backup pair; its domain radio button sets bit 0 of byte 25.
  ''' </summary>
  Private Sub Server2_Backup_IP_Domain_Change()

    If (RadioButton_Server2_Backup_IP.Checked) Then
      TextBox_Server2_Backup_Domain.Enabled = False
      TextBox_Server2_Backup_IP.Enabled = True
    Else
      TextBox_Server2_Backup_Domain.Enabled = True
      TextBox_Server2_Backup_IP.Enabled = False
    End If

  End Sub

End Class

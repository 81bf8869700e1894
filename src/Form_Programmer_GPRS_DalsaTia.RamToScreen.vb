' Queues outgoing serial strings for a COM port and fills the programmer form's controls from a
' flat byte image of a device's configuration. Send_Message adds a string to a circular buffer of
' ComBufDim slots and writes at most one pending entry per call, guarded by ComSendFlag, which it
' sets but never clears. Ram2screen walks fixed offsets of ReadRam and ReadRamPage2, decoding
' addresses, ports, bit flags, ASCII fields, BCD-style phone numbers and zero-terminated strings
' into the controls. Bt extracts single bits for those flags, and the server enable/disable
' routines run last, after every field has been loaded.
Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    Private Sub Send_Message(ByVal Send_Str As String)

        ' An empty string enqueues nothing, so Send_Message("") only tries to transmit the next
        ' pending entry.
        If Send_Str <> "" Then
            ComBuf(PWrComBuf) = Send_Str
            ' The pointer wraps with Mod; if ComBufDim were 8, slot 7 would be followed by slot 0.
            ' The queue counts as empty whenever both pointers are equal.
            PWrComBuf = (PWrComBuf + 1) Mod ComBufDim
        End If


        ' Only one entry is written per call, and only while ComSendFlag is False, so later
        ' entries wait in the buffer until the flag is cleared and this method runs again.
        If PRdComBuf <> PWrComBuf And ComSendFlag = False Then
            Try
                COMPort.Write(ComBuf(PRdComBuf))
                ComSendFlag = True
            Catch ex As Exception
                MsgBox("Com Port error!", MsgBoxStyle.Critical, Me.ProductName)
                ' The application exits before the read pointer is advanced, so the failed entry
                ' is never consumed.
                Application.Exit()
                Exit Sub
            End Try
            PRdComBuf = (PRdComBuf + 1) Mod ComBufDim
        End If


    End Sub

    ''' <summary>
    ''' Returns bit Nb of It as 0 or 1 by dividing by 2^Nb, truncating, and taking the remainder by
    ''' 2. For It = 165 (binary 10100101) and Nb = 5, 165 / 32 = 5.15, Int gives 5, and 5 Mod 2 = 1.
    ''' </summary>
    Private Function Bt(ByVal It As Integer, ByVal Nb As Integer) As Integer
        Bt = Int(It / 2 ^ Nb) Mod 2
    End Function

    Private Sub Ram2screen()

        Dim SMS_Num_Str As String

        Dim Apn_Usr_Pass_Str As String

        Dim TempStr As String
        Dim ii As Integer


        ' Each address is four consecutive bytes shown in dotted form, with the first byte
        ' leftmost.
        TextBox_Server1_IP.Text = ReadRam(0) & "." & ReadRam(1) & "." & ReadRam(2) & "." & ReadRam(3)
        TextBox_Server1_Backup_IP.Text = ReadRam(4) & "." & ReadRam(5) & "." & ReadRam(6) & "." & ReadRam(7)
        ' Ports are stored low byte first: bytes 144 and 31 give 144 + 31 * 256 = 8080.
        TextBox_Server1_Port.Text = ReadRam(8) + (ReadRam(9) * 256)
        TextBox_Server1_Backup_Port.Text = ReadRam(10) + (ReadRam(11) * 256)

        TextBox_Server2_IP.Text = ReadRam(12) & "." & ReadRam(13) & "." & ReadRam(14) & "." & ReadRam(15)
        TextBox_Server2_Backup_IP.Text = ReadRam(16) & "." & ReadRam(17) & "." & ReadRam(18) & "." & ReadRam(19)
        TextBox_Server2_Port.Text = ReadRam(20) + (ReadRam(21) * 256)
        TextBox_Server2_Backup_Port.Text = ReadRam(22) + (ReadRam(23) * 256)

        ' Bit 1 of byte 24 selects protocol item 0 or 1, while bits 7 to 2 hold Boolean options,
        ' with a nonzero bit checking the box.
        ComboBox_Protocol_m.SelectedIndex = Bt(ReadRam(24), 1)

        CheckBox_Server1_Enable.Checked = Bt(ReadRam(24), 7)
        CheckBox_Server1_Backup_Enable.Checked = Bt(ReadRam(24), 6)
        CheckBox_Server2_Enable.Checked = Bt(ReadRam(24), 5)
        CheckBox_Server2_Backup_Enable.Checked = Bt(ReadRam(24), 4)

        CheckBox_SMS_Reset.Checked = Bt(ReadRam(24), 3)
        CheckBox_SMS_Restore_Report.Checked = Bt(ReadRam(24), 2)

        ' Two bits form a qualifier index from 0 to 3: bit 7 set and bit 6 clear give 1 * 2 + 0 =
        ' 2.
        ComboBox_Server1_Test_Period_Qualifier.SelectedIndex = Bt(ReadRam(25), 7) * 2 + Bt(ReadRam(25), 6)
        ComboBox_Server2_Test_Period_Qualifier.SelectedIndex = Bt(ReadRam(25), 5) * 2 + Bt(ReadRam(25), 4)

        ' Bits 3 to 0 of byte 25 choose, for each of the four server slots, whether its domain
        ' option or its IP option is checked.
        If Bt(ReadRam(25), 3) <> 0 Then
            RadioButton_Server1_Domain.Checked = True
        Else
            RadioButton_Server1_IP.Checked = True
        End If

        If Bt(ReadRam(25), 2) <> 0 Then
            RadioButton_Server1_Backup_Domain.Checked = True
        Else
            RadioButton_Server1_Backup_IP.Checked = True
        End If


        If Bt(ReadRam(25), 1) <> 0 Then
            RadioButton_Server2_Domain.Checked = True
        Else
            RadioButton_Server2_IP.Checked = True
        End If

        If Bt(ReadRam(25), 0) <> 0 Then
            RadioButton_Server2_Backup_Domain.Checked = True
        Else
            RadioButton_Server2_Backup_IP.Checked = True
        End If


        TextBox_Server1_Test_Period.Text = ReadRam(26) + (ReadRam(27) * 256)
        TextBox_Server2_Test_Period.Text = ReadRam(28) + (ReadRam(29) * 256)
        ' Account number and system code are raw character codes, one byte per character, with no
        ' terminator.
        TextBox_Account_Number_m.Text = Chr(ReadRam(30)) & Chr(ReadRam(31)) & Chr(ReadRam(32)) & Chr(ReadRam(33))

        ComboBox_System_m.Text = Chr(ReadRam(34))


        ' Each digital input uses a 9-byte block starting at offset 35: 3 type characters, 2
        ' partition characters, 3 zone characters and 1 active-state index, so input N starts at
        ' 35 + 9 * (N - 1).
        TextBox_DI1_Type.Text = Chr(ReadRam(35)) & Chr(ReadRam(36)) & Chr(ReadRam(37))
        ' FindString matches the start of an item's text and returns -1 when no item begins with
        ' these three characters. In that case the fallback index 11 is used, which needs the list
        ' to have at least 12 items.
        If ComboBox_DI1_Type.FindString(Chr(ReadRam(35)) & Chr(ReadRam(36)) & Chr(ReadRam(37))) <> -1 Then
            ComboBox_DI1_Type.SelectedIndex = ComboBox_DI1_Type.FindString(Chr(ReadRam(35)) & Chr(ReadRam(36)) & Chr(ReadRam(37)))
        Else
            ComboBox_DI1_Type.SelectedIndex = 11
        End If
        TextBox_DI1_Partition.Text = Chr(ReadRam(38)) & Chr(ReadRam(39))
        TextBox_DI1_Zone.Text = Chr(ReadRam(40)) & Chr(ReadRam(41)) & Chr(ReadRam(42))
        ' The stored byte is used directly as the list index, so it has to fall inside the combo
        ' box's item range.
        ComboBox_DI1_Active_State.SelectedIndex = ReadRam(43)


        TextBox_DI2_Type.Text = Chr(ReadRam(44)) & Chr(ReadRam(45)) & Chr(ReadRam(46))
        If ComboBox_DI2_Type.FindString(Chr(ReadRam(44)) & Chr(ReadRam(45)) & Chr(ReadRam(46))) <> -1 Then
            ComboBox_DI2_Type.SelectedIndex = ComboBox_DI2_Type.FindString(Chr(ReadRam(44)) & Chr(ReadRam(45)) & Chr(ReadRam(46)))
        Else
            ComboBox_DI2_Type.SelectedIndex = 11
        End If
        TextBox_DI2_Partition.Text = Chr(ReadRam(47)) & Chr(ReadRam(48))
        TextBox_DI2_Zone.Text = Chr(ReadRam(49)) & Chr(ReadRam(50)) & Chr(ReadRam(51))
        ComboBox_DI2_Active_State.SelectedIndex = ReadRam(52)


        TextBox_DI3_Type.Text = Chr(ReadRam(53)) & Chr(ReadRam(54)) & Chr(ReadRam(55))
        If ComboBox_DI3_Type.FindString(Chr(ReadRam(53)) & Chr(ReadRam(54)) & Chr(ReadRam(55))) <> -1 Then
            ComboBox_DI3_Type.SelectedIndex = ComboBox_DI3_Type.FindString(Chr(ReadRam(53)) & Chr(ReadRam(54)) & Chr(ReadRam(55)))
        Else
            ComboBox_DI3_Type.SelectedIndex = 11
        End If
        TextBox_DI3_Partition.Text = Chr(ReadRam(56)) & Chr(ReadRam(57))
        TextBox_DI3_Zone.Text = Chr(ReadRam(58)) & Chr(ReadRam(59)) & Chr(ReadRam(60))
        ComboBox_DI3_Active_State.SelectedIndex = ReadRam(61)


        TextBox_DI4_Type.Text = Chr(ReadRam(62)) & Chr(ReadRam(63)) & Chr(ReadRam(64))
        If ComboBox_DI4_Type.FindString(Chr(ReadRam(62)) & Chr(ReadRam(63)) & Chr(ReadRam(64))) <> -1 Then
            ComboBox_DI4_Type.SelectedIndex = ComboBox_DI4_Type.FindString(Chr(ReadRam(62)) & Chr(ReadRam(63)) & Chr(ReadRam(64)))
        Else
            ComboBox_DI4_Type.SelectedIndex = 11
        End If
        TextBox_DI4_Partition.Text = Chr(ReadRam(65)) & Chr(ReadRam(66))
        TextBox_DI4_Zone.Text = Chr(ReadRam(67)) & Chr(ReadRam(68)) & Chr(ReadRam(69))
        ComboBox_DI4_Active_State.SelectedIndex = ReadRam(70)


        TextBox_DI5_Type.Text = Chr(ReadRam(71)) & Chr(ReadRam(72)) & Chr(ReadRam(73))
        If ComboBox_DI5_Type.FindString(Chr(ReadRam(71)) & Chr(ReadRam(72)) & Chr(ReadRam(73))) <> -1 Then
            ComboBox_DI5_Type.SelectedIndex = ComboBox_DI5_Type.FindString(Chr(ReadRam(71)) & Chr(ReadRam(72)) & Chr(ReadRam(73)))
        Else
            ComboBox_DI5_Type.SelectedIndex = 11
        End If
        TextBox_DI5_Partition.Text = Chr(ReadRam(74)) & Chr(ReadRam(75))
        TextBox_DI5_Zone.Text = Chr(ReadRam(76)) & Chr(ReadRam(77)) & Chr(ReadRam(78))
        ComboBox_DI5_Active_State.SelectedIndex = ReadRam(79)

        ' Bits 7 and 6 give the SMS type index from 0 to 3. Bits 0 to 4 flag SMS reporting for
        ' inputs 1 to 5.
        ComboBox_SMS_Type.SelectedIndex = Bt(ReadRam(80), 7) * 2 + Bt(ReadRam(80), 6)
        CheckBox_DI1_SMS.Checked = Bt(ReadRam(80), 0)
        CheckBox_DI2_SMS.Checked = Bt(ReadRam(80), 1)
        CheckBox_DI3_SMS.Checked = Bt(ReadRam(80), 2)
        CheckBox_DI4_SMS.Checked = Bt(ReadRam(80), 3)
        CheckBox_DI5_SMS.Checked = Bt(ReadRam(80), 4)


        ' Each phone number is 7 bytes printed as two hex digits apiece, giving up to 14 digits,
        ' with the first F marking the end. Bytes 39 12 34 5F and so on give "3912345F...". InStr
        ' finds F at position 8, so Substring(0, 7) yields "+3912345".
        SMS_Num_Str = ReadRam(81).ToString("X2") & ReadRam(82).ToString("X2") & ReadRam(83).ToString("X2") & ReadRam(84).ToString("X2") & ReadRam(85).ToString("X2") & ReadRam(86).ToString("X2") & ReadRam(87).ToString("X2")
        ii = InStr(SMS_Num_Str, "F")
        If ii > 0 Then
            ' An F in the first position means no number is stored, so the box is cleared instead
            ' of showing a lone "+".
            If ii > 1 Then
                TextBox_SMS_Num1.Text = "+" & SMS_Num_Str.Substring(0, ii - 1)
            Else
                TextBox_SMS_Num1.Clear()
            End If
        Else
            TextBox_SMS_Num1.Text = "+" & SMS_Num_Str
        End If


        SMS_Num_Str = ReadRam(88).ToString("X2") & ReadRam(89).ToString("X2") & ReadRam(90).ToString("X2") & ReadRam(91).ToString("X2") & ReadRam(92).ToString("X2") & ReadRam(93).ToString("X2") & ReadRam(94).ToString("X2")
        ii = InStr(SMS_Num_Str, "F")
        If ii > 0 Then
            If ii > 1 Then
                TextBox_SMS_Num2.Text = "+" & SMS_Num_Str.Substring(0, ii - 1)
            Else
                TextBox_SMS_Num2.Clear()
            End If
        Else
            TextBox_SMS_Num2.Text = "+" & SMS_Num_Str
        End If

        SMS_Num_Str = ReadRam(95).ToString("X2") & ReadRam(96).ToString("X2") & ReadRam(97).ToString("X2") & ReadRam(98).ToString("X2") & ReadRam(99).ToString("X2") & ReadRam(100).ToString("X2") & ReadRam(101).ToString("X2")
        ii = InStr(SMS_Num_Str, "F")
        If ii > 0 Then
            If ii > 1 Then
                TextBox_SMS_Num3.Text = "+" & SMS_Num_Str.Substring(0, ii - 1)
            Else
                TextBox_SMS_Num3.Clear()
            End If
        Else
            TextBox_SMS_Num3.Text = "+" & SMS_Num_Str
        End If

        SMS_Num_Str = ReadRam(102).ToString("X2") & ReadRam(103).ToString("X2") & ReadRam(104).ToString("X2") & ReadRam(105).ToString("X2") & ReadRam(106).ToString("X2") & ReadRam(107).ToString("X2") & ReadRam(108).ToString("X2")
        ii = InStr(SMS_Num_Str, "F")
        If ii > 0 Then
            If ii > 1 Then
                TextBox_SMS_Num4.Text = "+" & SMS_Num_Str.Substring(0, ii - 1)
            Else
                TextBox_SMS_Num4.Clear()
            End If
        Else
            TextBox_SMS_Num4.Text = "+" & SMS_Num_Str
        End If

        SMS_Num_Str = ReadRam(109).ToString("X2") & ReadRam(110).ToString("X2") & ReadRam(111).ToString("X2") & ReadRam(112).ToString("X2") & ReadRam(113).ToString("X2") & ReadRam(114).ToString("X2") & ReadRam(115).ToString("X2")
        ii = InStr(SMS_Num_Str, "F")
        If ii > 0 Then
            If ii > 1 Then
                TextBox_SMS_Num5.Text = "+" & SMS_Num_Str.Substring(0, ii - 1)
            Else
                TextBox_SMS_Num5.Clear()
            End If
        Else
            TextBox_SMS_Num5.Text = "+" & SMS_Num_Str
        End If


        ' The APN takes bytes 116 to 148, 33 in all, and ends at the first zero byte or after the
        ' last one.
        Apn_Usr_Pass_Str = ""
        For ii = 1 To 33
            If ReadRam(115 + ii) = 0 Then Exit For
            Apn_Usr_Pass_Str = Apn_Usr_Pass_Str & Chr(ReadRam(115 + ii))
        Next ii
        TextBox_GPRS_APN.Text = Apn_Usr_Pass_Str


        Apn_Usr_Pass_Str = ""
        ' The user name takes bytes 149 to 169 and the password the next 21 bytes, 170 to 190,
        ' each cut at the first zero.
        For ii = 1 To 21
            If ReadRam(148 + ii) = 0 Then Exit For
            Apn_Usr_Pass_Str = Apn_Usr_Pass_Str & Chr(ReadRam(148 + ii))
        Next ii
        TextBox_GPRS_APN_Username.Text = Apn_Usr_Pass_Str


        Apn_Usr_Pass_Str = ""
        For ii = 1 To 21
            If ReadRam(169 + ii) = 0 Then Exit For
            Apn_Usr_Pass_Str = Apn_Usr_Pass_Str & Chr(ReadRam(169 + ii))
        Next ii
        TextBox_GPRS_APN_Password.Text = Apn_Usr_Pass_Str


        TempStr = ""
        ' The PIN takes bytes 191 to 199 and the PUK bytes 200 to 208, nine each, also
        ' zero-terminated or full length.
        For ii = 1 To 9
            If ReadRam(190 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRam(190 + ii))
        Next ii
        TextBox_GPRS_PIN.Text = TempStr

        TempStr = ""
        For ii = 1 To 9
            If ReadRam(199 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRam(199 + ii))
        Next ii
        TextBox_GPRS_PUK.Text = TempStr


        TempStr = ""
        ' Domain names come from the second page in 33-byte slots at offsets 0, 33, 66 and 99. The
        ' loop index starts at 0 here, unlike the page-one string loops.
        For ii = 0 To 32
            If ReadRamPage2(0 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRamPage2(0 + ii))
        Next ii
        TextBox_Server1_Domain.Text = TempStr

        TempStr = ""
        For ii = 0 To 32
            If ReadRamPage2(33 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRamPage2(33 + ii))
        Next ii
        TextBox_Server1_Backup_Domain.Text = TempStr

        TempStr = ""
        For ii = 0 To 32
            If ReadRamPage2(66 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRamPage2(66 + ii))
        Next ii
        TextBox_Server2_Domain.Text = TempStr

        TempStr = ""
        For ii = 0 To 32
            If ReadRamPage2(99 + ii) = 0 Then Exit For
            TempStr = TempStr & Chr(ReadRamPage2(99 + ii))
        Next ii
        TextBox_Server2_Backup_Domain.Text = TempStr

        ' Called last, once every server checkbox, radio button and field holds its loaded value.
        Server1_Enable_Disable()
        Server2_Enable_Disable()

    End Sub

End Class

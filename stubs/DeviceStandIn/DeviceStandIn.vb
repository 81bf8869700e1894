' Stand-in for the Brirobex-bg USB programmer with the GPRS DalsaTia communicator behind it, for
' machines that have neither. It makes a pseudo-terminal pair with socat, plugs the program's end
' in for the WMI stand-in (stubs/System.Management.vb), answers the program on the other end as
' the program's code implies the device does, and keeps what it is written in memory while it runs.
' Status reports come from lines typed on its standard input:
'   operator NAME | signal 0-31 (99: none) | gprs 1-14 | message TEXT
' It stops, and unplugs, at the end of its input or on Ctrl+C.
' Options: --password TEXT (the device's password; none by default), --firmware VV (default 10).
Imports System.IO.Ports
Imports System.Text
Imports System.Threading

Module DeviceStandIn

    Private ReadOnly Port As New SerialPort()
    Private ReadOnly Page1(255) As Integer
    Private ReadOnly Page2(255) As Integer
    Private ReadOnly Offered(7) As Integer
    Private DevicePassword As String = Space(8)
    Private Firmware As String = "10"
    Private OfferedCheck As Integer
    Private DataCheck As Integer
    Private Unlocked As Boolean
    Private Writing As Boolean
    Private Reporting As Boolean
    Private ReadOnly Reports As New Queue(Of String)

    Sub Main(ByVal Args As String())
        For Index As Integer = 0 To Args.Length - 2
            If Args(Index) = "--password" Then DevicePassword = Args(Index + 1).PadRight(8)
            If Args(Index) = "--firmware" Then Firmware = Args(Index + 1)
        Next

        Dim Folder As String = Path.Combine(Path.GetTempPath(), "device-stand-in-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Folder)
        Dim ProgramEnd As String = Path.Combine(Folder, "programmer")
        Port.PortName = Path.Combine(Folder, "device")
        Dim Socat As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & ProgramEnd & " pty,raw,echo=0,link=" & Port.PortName) With {.UseShellExecute = False})
        While Not (File.Exists(ProgramEnd) AndAlso File.Exists(Port.PortName))
            Thread.Sleep(50)
        End While
        Port.Open()
        AddHandler Port.DataReceived, AddressOf Receive

        Dim Plugged As String = Path.Combine(Path.GetTempPath(), "Win32_SerialPort", Path.GetFileName(Folder))
        Directory.CreateDirectory(Path.GetDirectoryName(Plugged))
        File.WriteAllLines(Plugged, {"Description=Brirobex-bg Programmer", "PNPDeviceID=USB\VID_04D8&PID_494B\" & Process.GetCurrentProcess().Id, "DeviceID=" & ProgramEnd})
        Dim Unplug = Sub()
                         File.Delete(Plugged)
                         Port.Close()
                         If Not Socat.HasExited Then Socat.Kill()
                         Directory.Delete(Folder, True)
                     End Sub
        AddHandler Console.CancelKeyPress, Sub(sender, e) Unplug()
        Console.WriteLine("Plugged in on " & ProgramEnd)

        Dim Line As String = Console.ReadLine()
        While Line IsNot Nothing
            Dim Words As String() = Line.Trim().Split(New Char() {" "c}, 2)
            Dim Payload As String = If(Words.Length > 1, Words(1), "")
            Select Case Words(0).ToLowerInvariant()
                Case "message" : Report("1" & Payload)
                Case "operator" : Report("2" & Payload)
                Case "signal" : Report("3" & Payload)
                Case "gprs" : Report("4" & ChrW(CInt(Payload)))
                Case Else : Console.WriteLine("operator NAME | signal 0-31 | gprs 1-14 | message TEXT")
            End Select
            Line = Console.ReadLine()
        End While
        Unplug()
    End Sub

    ''' <summary>Queues a status report; reports go out only between exchanges.</summary>
    Private Sub Report(ByVal TypeAndPayload As String)
        SyncLock Reports
            Reports.Enqueue("<" & TypeAndPayload & ">")
        End SyncLock
        SendReports()
    End Sub

    Private Sub SendReports()
        SyncLock Reports
            While Reporting AndAlso Reports.Count > 0
                Answer(Reports.Dequeue())
            End While
        End SyncLock
    End Sub

    Private Sub Answer(ByVal Line As String)
        SyncLock Port
            Port.Write(Line & ChrW(13))
        End SyncLock
    End Sub

    ' A command is upper-case hex digits ended by its letter.
    Private ReadOnly Command As New StringBuilder()

    Private Sub Receive(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        While Port.BytesToRead > 0
            Dim Received As Char = ChrW(Port.ReadByte())
            If "VRrWw".Contains(Received) Then
                Answer(Execute(Command.ToString(), Received))
                Command.Clear()
                SendReports()
            Else
                Command.Append(Received)
            End If
        End While
    End Sub

    Private Function Execute(ByVal Digits As String, ByVal Letter As Char) As String
        If Letter = "V"c Then
            Reporting = False
            Unlocked = False
            Writing = False
            Return "G" & Firmware
        End If
        If Digits.Length < 2 Then Return "#"
        Dim Address As Integer = Convert.ToInt32(Digits.Substring(0, 2), 16)
        If Letter = "R"c AndAlso Digits.Length = 2 AndAlso Address >= &H20 Then Return "R" & Digits & Page1(Address).ToString("X2")
        If Letter = "r"c AndAlso Digits.Length = 2 Then Return "r" & Digits & Page2(Address).ToString("X2")
        If Digits.Length <> 4 Then Return "#"
        Dim Value As Integer = Convert.ToInt32(Digits.Substring(2, 2), 16)
        If Letter = "w"c Then
            If Not Writing Then Return "#"
            Page2(Address) = Value
            Return "w" & Digits
        End If
        Select Case Address
            Case 0
                Return Control(Value)
            Case 1 To 8
                Offered(Address - 1) = Value
            Case &HC
                If Writing Then DataCheck = Value Else OfferedCheck = Value
            Case Is >= &H20
                If Not Writing Then Return "#"
                Page1(Address) = Value
            Case Else
                Return "#"
        End Select
        Return "W" & Digits
    End Function

    Private Function Control(ByVal Code As Integer) As String
        Select Case Code
            Case &H31
                If (Offered.Sum() + OfferedCheck) Mod 256 <> 0 Then Return "#"
                Unlocked = New String(Offered.Select(Function(B) ChrW(B)).ToArray()) = DevicePassword
                Return If(Unlocked, "U", "?")
            Case &H32
                If Not Unlocked Then Return "#"
                DevicePassword = New String(Offered.Select(Function(B) ChrW(B)).ToArray())
                Writing = True
            Case &H33
                If Not Writing Then Return "#"
                Writing = False
                If (Page1.Skip(&H20).Sum() + Page2.Sum() + DataCheck) Mod 256 <> 0 Then Return "#"
            Case &H45, &H46
                Reporting = True
            Case Else
                Return "#"
        End Select
        Return "W00" & Code.ToString("X2")
    End Function

End Module

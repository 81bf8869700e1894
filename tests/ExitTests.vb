Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Starts the built program as its own process on this display, with a home folder of its own and
''' no programmer plugged in, answers "USB Programmer not found !" and leaves it as a user does.
''' </summary>
Public Class ExitTests
    Implements IDisposable

    ''' <summary>
    ''' Each test object gets its own home folder, so settings saved on exit start from nothing and
    ''' can be found afterwards.
    ''' </summary>
    Private ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "programmer-home-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Running As Process
    Private ReadOnly MainWindow As String

    Public Sub New()
        ' Removing the plug-in folder leaves no programmer, so the program is certain to open its
        ' "not found" box first.
        If Directory.Exists(FormTest.PluggedIn) Then Directory.Delete(FormTest.PluggedIn, True)
        Directory.CreateDirectory(Home)
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammerGPRSDalsaTia.exe") & """") With {.UseShellExecute = False}
        Start.EnvironmentVariables("HOME") = Home
        ' Without XDG_DATA_HOME, Mono stores user settings under HOME/.local/share, which is the
        ' folder AssertLeftCleanlyWithSettingsSaved searches.
        Start.EnvironmentVariables.Remove("XDG_DATA_HOME")
        ' MONO_IOMAP set to all lets Mono resolve Windows-style paths that differ in case or
        ' separator.
        Start.EnvironmentVariables("MONO_IOMAP") = "all"
        Running = Process.Start(Start)
        ' At start the only visible window of the program is the narrow message box; focusing it
        ' and pressing Return answers it, after which the main window appears.
        FormTest.Xdotool("windowfocus --sync " & WaitForWindow(False) & " key Return")
        MainWindow = WaitForWindow(True)
    End Sub

    ''' <summary>The id of the program's visible window: the main window or a message box.</summary>
    Private Function WaitForWindow(ByVal Main As Boolean) As String
        ' Three hundred tries with 100 ms pauses allow about 30 seconds before the timeout.
        For Tries As Integer = 1 To 300
            ' xdotool prints one window id per line, and the anchored name matches the title
            ' exactly.
            For Each Id As String In FormTest.Xdotool("search --onlyvisible --name ""^Programmer GPRS DalsaTia$""").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Dim Width As String = Text.RegularExpressions.Regex.Match(FormTest.Xdotool("getwindowgeometry " & Id), "Geometry: (\d+)x").Groups(1).Value
                ' Width tells the two windows apart: above 600 pixels counts as the main window,
                ' anything narrower as the message box. Ids whose geometry cannot be read are
                ' skipped.
                If Width <> "" AndAlso (Integer.Parse(Width) > 600) = Main Then Return Id
            Next
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("no window of the program")
    End Function

    Private Sub AssertLeftCleanlyWithSettingsSaved()
        Assert.True(Running.WaitForExit(20000), "the program did not end")
        Assert.Equal(0, Running.ExitCode)
        ' Single fails when no user.config or more than one was written, so the check is bound to
        ' one stored settings file.
        Dim Saved As String = File.ReadAllText(Directory.GetFiles(Path.Combine(Home, ".local", "share"), "user.config", SearchOption.AllDirectories).Single())
        Assert.Contains("<value>9999</value>", Saved)
    End Sub

    <Fact>
    Public Sub FileExitLeavesCleanlyAndSavesTheSettings()
        ' alt+f opens the File menu; the Sleep below gives it time to appear before more keys are
        ' sent.
        FormTest.Xdotool("windowfocus --sync " & MainWindow & " key alt+f")
        Thread.Sleep(500)
        ' Up moves from the first item to the last one, and Return picks it; the test depends on
        ' Exit being last.
        FormTest.Xdotool("key Up Return")
        AssertLeftCleanlyWithSettingsSaved()
    End Sub

    <Fact>
    Public Sub ClosingTheWindowLeavesCleanlyAndSavesTheSettings()
        ' What a window manager sends when the window's close button is pressed.
        Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' The 24 longs fill a whole XEvent on a 64-bit build. The slots follow the client-message
        ' layout: type, serial, send flag, display, window, message type and format, then the data
        ' words, the first of which names the protocol asked for.
        Dim Message As Long() = New Long(23) {}
        Message(0) = 33
        Message(3) = Display.ToInt64()
        Message(4) = Long.Parse(MainWindow)
        Message(5) = XInternAtom(Display, "WM_PROTOCOLS", False).ToInt64()
        Message(6) = 32
        Message(7) = XInternAtom(Display, "WM_DELETE_WINDOW", False).ToInt64()
        ' With propagation off and an empty mask, XSendEvent delivers the event to the client that
        ' created the window, which is the program itself.
        XSendEvent(Display, New IntPtr(Message(4)), False, IntPtr.Zero, Message)
        XCloseDisplay(Display)
        AssertLeftCleanlyWithSettingsSaved()
    End Sub

    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(ByVal Name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XInternAtom(ByVal Display As IntPtr, ByVal Name As String, ByVal OnlyIfExists As Boolean) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XSendEvent(ByVal Display As IntPtr, ByVal Window As IntPtr, ByVal Propagate As Boolean, ByVal Mask As IntPtr, ByVal Message As Long()) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(ByVal Display As IntPtr) As Integer
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose kills the program only if a test left it running, so the home folder can be
        ' deleted.
        If Not Running.HasExited Then Running.Kill()
        Directory.Delete(Home, True)
    End Sub

End Class

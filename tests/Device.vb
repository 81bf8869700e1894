''' <summary>
''' Runs the device stand-in (stubs/DeviceStandIn) as its own process, plugged in, and types status
''' lines on its input; Dispose ends its input, which stops and unplugs it.
''' </summary>
Friend Class Device
    Implements IDisposable

    Private ReadOnly Running As Process

    Public Sub New(ParamArray Options As String())
        Running = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe") & """ " & String.Join(" ", Options)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Assert.StartsWith("Plugged in on ", Running.StandardOutput.ReadLine())
    End Sub

    Public Sub Type(ByVal Line As String)
        Running.StandardInput.WriteLine(Line)
        Running.StandardInput.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Running.StandardInput.Close()
        Running.WaitForExit(10000)
    End Sub

End Class

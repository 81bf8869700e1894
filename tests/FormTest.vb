<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main form as the program does, through its default instance, with stored
''' settings at their defaults and no programmer plugged in; closes its forms after the test.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Friend Shared ReadOnly PluggedIn As String = Path.Combine(Path.GetTempPath(), "Win32_SerialPort")
    Friend Shared ReadOnly Documents As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Brirobex-bg Programmer_GPRS_DALSATIA")
    ''' <summary>
    ''' Each test object gets its own work folder, so file names from different tests never collide.
    ''' </summary>
    Friend ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "programmer-test-" & Guid.NewGuid().ToString("N"))
    Friend Boxes As Answerer

    Public Sub New()
        If Directory.Exists(PluggedIn) Then Directory.Delete(PluggedIn, True)
        Directory.CreateDirectory(Work)
        ' Every stored setting is set back to its declared default, converted from its default
        ' string with invariant culture, so earlier tests leave no trace.
        For Each Stored As Configuration.SettingsProperty In Settings.Default.Properties
            Settings.Default(Stored.Name) = ComponentModel.TypeDescriptor.GetConverter(Stored.PropertyType).ConvertFromInvariantString(CStr(Stored.DefaultValue))
        Next
    End Sub

    ''' <summary>Plugs in a programmer for the WMI stand-in, as a device does.</summary>
    Friend Sub PlugIn(ByVal Name As String, ByVal Port As String)
        Directory.CreateDirectory(PluggedIn)
        File.WriteAllLines(Path.Combine(PluggedIn, Name), {"Description=Brirobex-bg Programmer", "PNPDeviceID=USB\VID_04D8&PID_494B\" & Name, "DeviceID=" & Port})
    End Sub

    Friend Function Start() As Form_Programmer_GPRS_DalsaTia
        ' The Answerer must exist before Show, because loading the form can raise a message box
        ' that must be answered for the test to continue.
        If Boxes Is Nothing Then Boxes = New Answerer()
        Dim Main As Form_Programmer_GPRS_DalsaTia = Program.Forms.Form_Programmer_GPRS_DalsaTia
        Main.Show()
        Return Main
    End Function

    Friend Shared Function Xdotool(ByVal Arguments As String) As String
        Using Tool As Process = Process.Start(New ProcessStartInfo("xdotool", Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' The output is read to the end before WaitForExit, so a full pipe cannot block
            ' xdotool.
            Dim Output As String = Tool.StandardOutput.ReadToEnd()
            Tool.WaitForExit()
            Return Output
        End Using
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied to a list first, because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Close()
            Open.Dispose()
        Next
        If Boxes IsNot Nothing Then Boxes.Dispose()
        If Directory.Exists(PluggedIn) Then Directory.Delete(PluggedIn, True)
        Directory.Delete(Work, True)
    End Sub

End Class

''' <summary>
''' Checks what the form does at start: it fills fields from stored settings and creates its
''' documents folder, then reports when no programmer is plugged in and, after a fresh start, when
''' several are.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartFillsStoredSettingsAndSaysWhenNoOneProgrammerIsPluggedIn()
        Settings.Default.Account_Number = "1234"
        Dim Main = Start()
        Assert.Equal({"USB Programmer not found !"}, Boxes.Messages)
        Assert.Equal("1234", Main.TextBox_Account_Number_m.Text)
        Assert.True(Directory.Exists(Documents))

        Main.Dispose()
        PlugIn("first", "/dev/null")
        PlugIn("second", "/dev/null")
        Start()
        Assert.Equal("More than one USB Programmer connected !", Boxes.Messages.Last())
    End Sub

End Class

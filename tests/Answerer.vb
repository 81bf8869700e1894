Imports System.Reflection
Imports System.Threading

''' <summary>
''' Answers the modal boxes that the program opens while a test waits on it, as a user would: it
''' keeps the text of each message box and closes it, and gives each file dialog the next file name
''' queued for it. It ticks on the test's thread, also inside the program's modal loops.
''' </summary>
Friend Class Answerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Files As New Queue(Of String)
    Private WithEvents Ticker As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case Box.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                    Box.Close()
                Case "DialogForm"
                    If Files.Count > 0 Then
                        Dim Parts As IEnumerable(Of Control) = Box.Controls.Cast(Of Control)()
                        Parts.OfType(Of ComboBox)().First(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = Files.Dequeue()
                        Parts.OfType(Of Button)().First(Function(B) B.Text = "Save" OrElse B.Text = "Open").PerformClick()
                    End If
            End Select
        Next
    End Sub

    ''' <summary>Lets the program work until it has shown a message box with this text.</summary>
    Public Sub WaitFor(ByVal Text As String)
        WaitUntil(Function() Messages.Contains(Text), "message box """ & Text & """")
    End Sub

    ''' <summary>Lets the program work until the condition holds.</summary>
    Public Sub WaitUntil(ByVal Condition As Func(Of Boolean), ByVal What As String)
        Dim Limit As Date = Now.AddSeconds(30)
        While Not Condition()
            Assert.True(Now < Limit, "No " & What & "; message boxes: " & String.Join(" | ", Messages))
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class

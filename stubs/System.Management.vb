' Stand-in for WMI (System.Management), which is a Windows service: Mono's ManagementObjectSearcher
' throws NotImplementedException from Get(). Compiled into the program on non-Windows builds only.
' It reports the instances of the queried class that are plugged into this machine: each instance
' is one file of Name=Value lines in a folder named after the class under the temp directory, for
' example /tmp/Win32_SerialPort/<any name>. A device (or its stand-in) writes its file when it
' plugs in and removes it when it goes.
Imports System.IO

Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Inherits ComponentModel.Component

        Private ReadOnly ClassName As String

        ''' <summary>Takes a WQL query such as "Select * from Win32_SerialPort".</summary>
        Public Sub New(ByVal queryString As String)
            Dim Words As String() = queryString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ClassName = Words(Array.FindIndex(Words, Function(W) W.Equals("from", StringComparison.OrdinalIgnoreCase)) + 1)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim Found As New ManagementObjectCollection()
            Dim Folder As String = Path.Combine(Path.GetTempPath(), ClassName)
            If Directory.Exists(Folder) Then
                For Each InstanceFile As String In Directory.GetFiles(Folder)
                    Found.Add(New ManagementObject(File.ReadAllLines(InstanceFile)))
                Next
            End If
            Return Found
        End Function

    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.ObjectModel.Collection(Of ManagementObject)
        Implements IDisposable

        ''' <summary>Lets go of the instances found.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Clear()
        End Sub
    End Class

    Public Class ManagementObject

        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal Lines As String())
            For Each Line As String In Lines
                Dim Equal As Integer = Line.IndexOf("="c)
                If Equal > 0 Then Properties(Line.Substring(0, Equal)) = Line.Substring(Equal + 1)
            Next
        End Sub

        ''' <summary>The value of the named property, or Nothing when the instance has none.</summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Dim Value As Object = Nothing
                Properties.TryGetValue(propertyName, Value)
                Return Value
            End Get
        End Property

    End Class

End Namespace

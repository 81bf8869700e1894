''' <summary>
''' Fills the dialog's title and labels from the application's assembly information when it loads,
''' and closes the dialog when OK is clicked.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.ProductName
        Label_ProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives every version part, dot-separated.
        Label_Version.Text = "Version " & My.Application.Info.Version.ToString
        Label_Description.Text = My.Application.Info.Description
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' Collects a device password for Form_Programmer_GPRS_DalsaTia and re-enables that form on every
''' exit path: OK, cancel, or closing the window, which also raises FormClosing. OK keeps the typed
''' text unchanged in Password_TBox. It also stores a copy right-padded with spaces to at least 8
''' characters in Password_Dev: "abc" becomes "abc" plus five spaces, while a 10-character entry is
''' left as is. Only after closing itself does OK show the progress bar, call OkPassword and enable
''' TimerSerialPort. Cancel sets PasswordIndex to 4 instead. Ticking the checkbox refills and locks
''' the text box with the last stored Password_TBox.
''' </summary>
Public Class Form_Password

    Private Sub Form_Password_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form_Programmer_GPRS_DalsaTia.Enabled = True
    End Sub

    Private Sub Form_Password_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()
    End Sub

    Private Sub Button_Password_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Password_Cancel.Click
        Form_Programmer_GPRS_DalsaTia.Enabled = True
        Form_Programmer_GPRS_DalsaTia.PasswordIndex = 4
        Me.Close()
    End Sub

    Private Sub Button_Password_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Password_OK.Click
        Form_Programmer_GPRS_DalsaTia.Password_TBox = TextBox_Password.Text
        Form_Programmer_GPRS_DalsaTia.Password_Dev = Form_Programmer_GPRS_DalsaTia.Password_TBox
        While Len(Form_Programmer_GPRS_DalsaTia.Password_Dev) < 8
            Form_Programmer_GPRS_DalsaTia.Password_Dev = Form_Programmer_GPRS_DalsaTia.Password_Dev & " "
        End While
        Form_Programmer_GPRS_DalsaTia.Enabled = True
        Me.Close()

        Form_Programmer_GPRS_DalsaTia.ProgressBar1.Visible = True
        Form_Programmer_GPRS_DalsaTia.OkPassword()

        Form_Programmer_GPRS_DalsaTia.TimerSerialPort.Enabled = True
    End Sub

    Private Sub CheckBox_Use_last_password_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Use_last_password.CheckedChanged

        If True = CheckBox_Use_last_password.Checked Then
            TextBox_Password.Text = Form_Programmer_GPRS_DalsaTia.Password_TBox
            TextBox_Password.Enabled = False
            Label_Password.Enabled = False

        Else
            TextBox_Password.Text = ""
            TextBox_Password.Enabled = True
            Label_Password.Enabled = True
        End If

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Password
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Password))
        Me.TextBox_Password = New System.Windows.Forms.TextBox()
        Me.Button_Password_OK = New System.Windows.Forms.Button()
        Me.Button_Password_Cancel = New System.Windows.Forms.Button()
        Me.Label_Password = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Use_last_password = New System.Windows.Forms.CheckBox()
        Me.Label_Password_Info = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox_Password
        '
        Me.TextBox_Password.Location = New System.Drawing.Point(264, 66)
        Me.TextBox_Password.MaxLength = 8
        Me.TextBox_Password.Name = "TextBox_Password"
        Me.TextBox_Password.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_Password.TabIndex = 0
        Me.TextBox_Password.UseSystemPasswordChar = True
        '
        'Button_Password_OK
        '
        Me.Button_Password_OK.Location = New System.Drawing.Point(184, 131)
        Me.Button_Password_OK.Name = "Button_Password_OK"
        Me.Button_Password_OK.Size = New System.Drawing.Size(74, 26)
        Me.Button_Password_OK.TabIndex = 3
        Me.Button_Password_OK.Text = "OK"
        '
        'Button_Password_Cancel
        '
        Me.Button_Password_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Password_Cancel.Location = New System.Drawing.Point(284, 131)
        Me.Button_Password_Cancel.Name = "Button_Password_Cancel"
        Me.Button_Password_Cancel.Size = New System.Drawing.Size(74, 26)
        Me.Button_Password_Cancel.TabIndex = 4
        Me.Button_Password_Cancel.Text = "&Cancel"
        '
        'Label_Password
        '
        Me.Label_Password.Location = New System.Drawing.Point(184, 65)
        Me.Label_Password.Name = "Label_Password"
        Me.Label_Password.Size = New System.Drawing.Size(60, 20)
        Me.Label_Password.TabIndex = 5
        Me.Label_Password.Text = "Password:"
        Me.Label_Password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.modify_key_icon
        Me.PictureBox1.Location = New System.Drawing.Point(12, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'CheckBox_Use_last_password
        '
        Me.CheckBox_Use_last_password.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Use_last_password.Location = New System.Drawing.Point(184, 92)
        Me.CheckBox_Use_last_password.Name = "CheckBox_Use_last_password"
        Me.CheckBox_Use_last_password.Size = New System.Drawing.Size(174, 23)
        Me.CheckBox_Use_last_password.TabIndex = 2
        Me.CheckBox_Use_last_password.Text = "Use last entered password"
        Me.CheckBox_Use_last_password.UseVisualStyleBackColor = True
        '
        'Label_Password_Info
        '
        Me.Label_Password_Info.Location = New System.Drawing.Point(184, 29)
        Me.Label_Password_Info.Name = "Label_Password_Info"
        Me.Label_Password_Info.Size = New System.Drawing.Size(189, 19)
        Me.Label_Password_Info.TabIndex = 6
        Me.Label_Password_Info.Text = "Please enter NEW password."
        '
        'Form_Password
        '
        Me.AcceptButton = Me.Button_Password_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 178)
        Me.Controls.Add(Me.Label_Password_Info)
        Me.Controls.Add(Me.CheckBox_Use_last_password)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_Password)
        Me.Controls.Add(Me.Button_Password_Cancel)
        Me.Controls.Add(Me.Button_Password_OK)
        Me.Controls.Add(Me.TextBox_Password)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Password"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Programmer_GPRS_DalsaTia"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Password As System.Windows.Forms.TextBox
    Friend WithEvents Button_Password_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Password_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label_Password As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_Use_last_password As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Password_Info As System.Windows.Forms.Label

End Class

' Windows Forms window for programming a GPRS transmitter over a serial port: it declares the
' controls for reading and writing settings, the menus, the GPRS status view, and the groups for
' general settings, servers and digital inputs. It also holds the serial port and the state shared
' by the code that talks to the device. Outgoing packets are queued as strings in a fixed-size
' buffer with separate write and read positions, and a pause in milliseconds sits between packets.
' Integer and string arrays hold two 256-entry pages of device memory as read from, and as to be
' written to, the transmitter. The constructor builds the controls first and then adjusts two of
' them for how Mono lays out and handles text boxes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any method of this class with a matching Handles
    ''' clause receives its events, and the binding follows automatically whenever a new control
    ''' object is assigned to the field.
    ''' </summary>
    Friend WithEvents Button_Read_Setttings As System.Windows.Forms.Button
    Friend WithEvents Label_DI1_Active_State As System.Windows.Forms.Label
    Friend WithEvents ComboBox_DI1_Active_State As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Write_Settings_whit_Password As System.Windows.Forms.Button
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LastWrittenSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The menu keeps the write-with-password action separate from the plain write action on the
    ''' next line, mirroring the two write buttons of the form.
    ''' </summary>
    Friend WithEvents WriteSettingsWhitPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransmitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Button_Write_Settings As System.Windows.Forms.Button
    Friend WithEvents GroupBox_DI1_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TimerSerialPort As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The constructor gives the inner TextBox of this menu bar box a minimum width of 150 px.
    ''' </summary>
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents GroupBox_Status As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Signal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_Operator As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_Msg5 As System.Windows.Forms.Label
    Friend WithEvents Label_Msg4 As System.Windows.Forms.Label
    Friend WithEvents Label_Msg3 As System.Windows.Forms.Label
    Friend WithEvents Label_Msg2 As System.Windows.Forms.Label
    Friend WithEvents Label_LastMsg As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox_Signal As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox_GPRSStatus As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_General_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Protocol_m As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Protocol_m As System.Windows.Forms.Label
    Friend WithEvents Label_System_m As System.Windows.Forms.Label
    Friend WithEvents TextBox_Account_Number_m As System.Windows.Forms.TextBox
    Friend WithEvents Label_Account_Number_m As System.Windows.Forms.Label
    Friend WithEvents ComboBox_System_m As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_Server1_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Server1_IP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Server1_Domain As System.Windows.Forms.RadioButton
    Friend WithEvents Label_Server1_Port As System.Windows.Forms.Label
    Friend WithEvents TextBox_Server1_Test_Period As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Server1_Test_Period_Qualifier As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Server1_Test_Period As System.Windows.Forms.Label
    Friend WithEvents TextBox_Server1_Port As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server1_Domain As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server1_IP As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server1_Backup_Port As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server1_Backup_Domain As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server1_Backup_IP As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton_Server1_Backup_IP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Server1_Backup_Domain As System.Windows.Forms.RadioButton
    Friend WithEvents Label_Server1_Backup_Port As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Server1_Backup_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_Server1_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_Server2_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DI4_Zone As System.Windows.Forms.Label
    Friend WithEvents Label_DI4_Partition As System.Windows.Forms.Label
    Friend WithEvents Label_DI4_Type As System.Windows.Forms.Label
    Friend WithEvents CheckBox_DI4_SMS As System.Windows.Forms.CheckBox
    Friend WithEvents Label_DI4_Active_State As System.Windows.Forms.Label
    Friend WithEvents ComboBox_DI4_Active_State As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_DI5_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_DI5_Type As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_DI5_Type As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DI5_Partition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DI5_Zone As System.Windows.Forms.TextBox
    Friend WithEvents Label_DI5_Zone As System.Windows.Forms.Label
    Friend WithEvents Label_DI5_Partition As System.Windows.Forms.Label
    Friend WithEvents Label_DI5_Type As System.Windows.Forms.Label
    Friend WithEvents CheckBox_DI5_SMS As System.Windows.Forms.CheckBox
    Friend WithEvents Label_DI5_Active_State As System.Windows.Forms.Label
    Friend WithEvents ComboBox_DI5_Active_State As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_SMS_Restore_Report As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Shared progress bar for device operations; nothing in the constructor touches it.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ContextMenuStrip_GPRS_Status As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Public Password_TBox As String = ""
    ''' <summary>
    ''' Starts as eight spaces rather than empty, so it already has a length of 8 characters before
    ''' any value read from the device replaces it.
    ''' </summary>
    Public Password_Dev As String = "        "

    ''' <summary>
    ''' Created by its field initializer before the constructor body runs, and closed until Open is
    ''' called. SerialPort raises DataReceived on a secondary thread, so a handler must marshal to
    ''' the UI thread before it touches any control.
    ''' </summary>
    Private WithEvents COMPort As System.IO.Ports.SerialPort = New System.IO.Ports.SerialPort()
    ''' <summary>
    ''' Holds a single received byte, so each read through it takes one byte at a time from the
    ''' port.
    ''' </summary>
    Private RXByte As Byte

    ' -----------------------------------------------------------------------------
    ' contatore uscite per inserimento password
    ' -----------------------------------------------------------------------------
    Public PasswordIndex As Integer = 0
    Private filename As String
    Private ComPgm As String = ""

    ' -----------------------------------------------------------------------------
    ' buffer trasmissione su porta seriale
    ' -----------------------------------------------------------------------------
    Private ComBufDim As Integer = 1000
    ''' <summary>
    ''' Field initializers run in declaration order, so ComBufDim is already 1000 here and the array
    ''' gets upper bound 999, that is 1000 slots from 0 to 999. Changing ComBufDim later does not
    ''' resize the array.
    ''' </summary>
    Private ComBuf(ComBufDim - 1) As String 'buffer trasmissione su porta seriale
    ''' <summary>
    ''' At 2500 ms, sending four queued packets takes at least three pauses, or 7.5 seconds, before
    ''' the last one goes out.
    ''' </summary>
    Private ComBufTime As Integer = 2500    'pausa tra i pacchetti trasmessi su porta seriale, in millisecondi
    ''' <summary>
    ''' Write and read positions both start at 0, so at start-up nothing lies between them and
    ''' nothing is queued for sending.
    ''' </summary>
    Private PWrComBuf As Integer = 0        'puntatore scrittura buffer trasmissione su porta seriale
    Private PRdComBuf As Integer = 0        'puntatore lettura buffer trasmissione su porta seriale
    Private ComSendFlag As Boolean = False  'flag, indica il tipo di azione che invia i pacchetti su porta seriale : True = serial port timer; False = altre cause     

    Private Message As String = ""

    ''' <summary>
    ''' Starts False, so no serial port timer state is assumed when the form opens.
    ''' </summary>
    Private FlagSerPortTimer As Boolean = False


    ''' <summary>
    ''' VB array bounds are upper bounds, so each of these four arrays has 256 entries, indices 0 to
    ''' 255, one per address of a 256-byte page. Page 2 arrays hold the second page in the same
    ''' layout.
    ''' </summary>
    Dim ReadRam(255) As Integer
    Dim ReadRamPage2(255) As Integer
    Dim WriteRam(255) As String
    Dim WriteRamPage2(255) As String
    ''' <summary>
    ''' Upper bound 32 gives 33 integer entries, indices 0 to 32.
    ''' </summary>
    Dim WRam(32) As Integer

    ''' <summary>
    ''' Starts at 0, so the first status value that differs from 0 compares as a change.
    ''' </summary>
    Dim OldGPRSstat As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because both following statements dereference controls
    ''' it creates; before it those fields are Nothing and the statements would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Mono gives every TextBox a ContextMenu of its own, which it shows in place of the
        ' ContextMenuStrip; without it, right-clicking the GPRS status opens its Clear Text menu.
        TextBox_GPRSStatus.ContextMenu = Nothing
        ' Mono lays the menu bar's firmware box out 0 px wide, from its TextBox's preferred width;
        ' a minimum width keeps the whole firmware text in sight.
        ToolStripTextBox1.TextBox.MinimumSize = New Size(150, 0)
    End Sub

End Class

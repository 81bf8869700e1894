Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property System() As Integer
            Get
                Return CType(Me("System"),Integer)
            End Get
            Set
                Me("System") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9999")>  _
        Public Property Account_Number() As String
            Get
                Return CType(Me("Account_Number"),String)
            End Get
            Set
                Me("Account_Number") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State1() As Integer
            Get
                Return CType(Me("Active_State1"),Integer)
            End Get
            Set
                Me("Active_State1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State2() As Integer
            Get
                Return CType(Me("Active_State2"),Integer)
            End Get
            Set
                Me("Active_State2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State3() As Integer
            Get
                Return CType(Me("Active_State3"),Integer)
            End Get
            Set
                Me("Active_State3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State4() As Integer
            Get
                Return CType(Me("Active_State4"),Integer)
            End Get
            Set
                Me("Active_State4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State5() As Integer
            Get
                Return CType(Me("Active_State5"),Integer)
            End Get
            Set
                Me("Active_State5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property Active_State6() As Integer
            Get
                Return CType(Me("Active_State6"),Integer)
            End Get
            Set
                Me("Active_State6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Protocol() As Integer
            Get
                Return CType(Me("Protocol"),Integer)
            End Get
            Set
                Me("Protocol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PIN() As String
            Get
                Return CType(Me("PIN"),String)
            End Get
            Set
                Me("PIN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PUK() As String
            Get
                Return CType(Me("PUK"),String)
            End Get
            Set
                Me("PUK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property APN() As String
            Get
                Return CType(Me("APN"),String)
            End Get
            Set
                Me("APN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property APN_Username() As String
            Get
                Return CType(Me("APN_Username"),String)
            End Get
            Set
                Me("APN_Username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property APN_Password() As String
            Get
                Return CType(Me("APN_Password"),String)
            End Get
            Set
                Me("APN_Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ResetBySMS() As Boolean
            Get
                Return CType(Me("ResetBySMS"),Boolean)
            End Get
            Set
                Me("ResetBySMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SendSMSonRestore() As Boolean
            Get
                Return CType(Me("SendSMSonRestore"),Boolean)
            End Get
            Set
                Me("SendSMSonRestore") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SMSmode() As Integer
            Get
                Return CType(Me("SMSmode"),Integer)
            End Get
            Set
                Me("SMSmode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DI_1_ActiveState() As Integer
            Get
                Return CType(Me("DI_1_ActiveState"),Integer)
            End Get
            Set
                Me("DI_1_ActiveState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("140")>  _
        Public Property DI_1_Type() As String
            Get
                Return CType(Me("DI_1_Type"),String)
            End Get
            Set
                Me("DI_1_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property DI_1_Partition() As String
            Get
                Return CType(Me("DI_1_Partition"),String)
            End Get
            Set
                Me("DI_1_Partition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("901")>  _
        Public Property DI_1_Zone() As String
            Get
                Return CType(Me("DI_1_Zone"),String)
            End Get
            Set
                Me("DI_1_Zone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DI_1_SMS() As Boolean
            Get
                Return CType(Me("DI_1_SMS"),Boolean)
            End Get
            Set
                Me("DI_1_SMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DI_2_ActiveState() As Integer
            Get
                Return CType(Me("DI_2_ActiveState"),Integer)
            End Get
            Set
                Me("DI_2_ActiveState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property DI_3_ActiveState() As Integer
            Get
                Return CType(Me("DI_3_ActiveState"),Integer)
            End Get
            Set
                Me("DI_3_ActiveState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property DI_4_ActiveState() As Integer
            Get
                Return CType(Me("DI_4_ActiveState"),Integer)
            End Get
            Set
                Me("DI_4_ActiveState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property DI_5_ActiveState() As Integer
            Get
                Return CType(Me("DI_5_ActiveState"),Integer)
            End Get
            Set
                Me("DI_5_ActiveState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("401")>  _
        Public Property DI_2_Type() As String
            Get
                Return CType(Me("DI_2_Type"),String)
            End Get
            Set
                Me("DI_2_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("401")>  _
        Public Property DI_3_Type() As String
            Get
                Return CType(Me("DI_3_Type"),String)
            End Get
            Set
                Me("DI_3_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("401")>  _
        Public Property DI_4_Type() As String
            Get
                Return CType(Me("DI_4_Type"),String)
            End Get
            Set
                Me("DI_4_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("401")>  _
        Public Property DI_5_Type() As String
            Get
                Return CType(Me("DI_5_Type"),String)
            End Get
            Set
                Me("DI_5_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property DI_2_Partition() As String
            Get
                Return CType(Me("DI_2_Partition"),String)
            End Get
            Set
                Me("DI_2_Partition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property DI_3_Partition() As String
            Get
                Return CType(Me("DI_3_Partition"),String)
            End Get
            Set
                Me("DI_3_Partition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property DI_4_Partition() As String
            Get
                Return CType(Me("DI_4_Partition"),String)
            End Get
            Set
                Me("DI_4_Partition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property DI_5_Partition() As String
            Get
                Return CType(Me("DI_5_Partition"),String)
            End Get
            Set
                Me("DI_5_Partition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("902")>  _
        Public Property DI_2_Zone() As String
            Get
                Return CType(Me("DI_2_Zone"),String)
            End Get
            Set
                Me("DI_2_Zone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("903")>  _
        Public Property DI_3_Zone() As String
            Get
                Return CType(Me("DI_3_Zone"),String)
            End Get
            Set
                Me("DI_3_Zone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("904")>  _
        Public Property DI_4_Zone() As String
            Get
                Return CType(Me("DI_4_Zone"),String)
            End Get
            Set
                Me("DI_4_Zone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("905")>  _
        Public Property DI_5_Zone() As String
            Get
                Return CType(Me("DI_5_Zone"),String)
            End Get
            Set
                Me("DI_5_Zone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DI_2_SMS() As Boolean
            Get
                Return CType(Me("DI_2_SMS"),Boolean)
            End Get
            Set
                Me("DI_2_SMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DI_3_SMS() As Boolean
            Get
                Return CType(Me("DI_3_SMS"),Boolean)
            End Get
            Set
                Me("DI_3_SMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DI_4_SMS() As Boolean
            Get
                Return CType(Me("DI_4_SMS"),Boolean)
            End Get
            Set
                Me("DI_4_SMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DI_5_SMS() As Boolean
            Get
                Return CType(Me("DI_5_SMS"),Boolean)
            End Get
            Set
                Me("DI_5_SMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_1_Enable() As Boolean
            Get
                Return CType(Me("Server_1_Enable"),Boolean)
            End Get
            Set
                Me("Server_1_Enable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Server_1_Radio_IP() As Boolean
            Get
                Return CType(Me("Server_1_Radio_IP"),Boolean)
            End Get
            Set
                Me("Server_1_Radio_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_1_Radio_Domain() As Boolean
            Get
                Return CType(Me("Server_1_Radio_Domain"),Boolean)
            End Get
            Set
                Me("Server_1_Radio_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.1.231")>  _
        Public Property Server_1_IP() As String
            Get
                Return CType(Me("Server_1_IP"),String)
            End Get
            Set
                Me("Server_1_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Server_1_Domain() As String
            Get
                Return CType(Me("Server_1_Domain"),String)
            End Get
            Set
                Me("Server_1_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2549")>  _
        Public Property Server_1_Port() As String
            Get
                Return CType(Me("Server_1_Port"),String)
            End Get
            Set
                Me("Server_1_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property Server_1_Test_Period() As String
            Get
                Return CType(Me("Server_1_Test_Period"),String)
            End Get
            Set
                Me("Server_1_Test_Period") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Server_1_Test_Period_Q() As Integer
            Get
                Return CType(Me("Server_1_Test_Period_Q"),Integer)
            End Get
            Set
                Me("Server_1_Test_Period_Q") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_1_Backup_Enable() As Boolean
            Get
                Return CType(Me("Server_1_Backup_Enable"),Boolean)
            End Get
            Set
                Me("Server_1_Backup_Enable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Server_1_Backup_Radio_IP() As Boolean
            Get
                Return CType(Me("Server_1_Backup_Radio_IP"),Boolean)
            End Get
            Set
                Me("Server_1_Backup_Radio_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_1_Backup_Radio_Domain() As Boolean
            Get
                Return CType(Me("Server_1_Backup_Radio_Domain"),Boolean)
            End Get
            Set
                Me("Server_1_Backup_Radio_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.1.231")>  _
        Public Property Server_1_Backup_IP() As String
            Get
                Return CType(Me("Server_1_Backup_IP"),String)
            End Get
            Set
                Me("Server_1_Backup_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Server_1_Backup_Domain() As String
            Get
                Return CType(Me("Server_1_Backup_Domain"),String)
            End Get
            Set
                Me("Server_1_Backup_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2550")>  _
        Public Property Server_1_Backup_Port() As String
            Get
                Return CType(Me("Server_1_Backup_Port"),String)
            End Get
            Set
                Me("Server_1_Backup_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_2_Enable() As Boolean
            Get
                Return CType(Me("Server_2_Enable"),Boolean)
            End Get
            Set
                Me("Server_2_Enable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Server_2_Radio_IP() As Boolean
            Get
                Return CType(Me("Server_2_Radio_IP"),Boolean)
            End Get
            Set
                Me("Server_2_Radio_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_2_Radio_Domain() As Boolean
            Get
                Return CType(Me("Server_2_Radio_Domain"),Boolean)
            End Get
            Set
                Me("Server_2_Radio_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.1.231")>  _
        Public Property Server_2_IP() As String
            Get
                Return CType(Me("Server_2_IP"),String)
            End Get
            Set
                Me("Server_2_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Server_2_Domain() As String
            Get
                Return CType(Me("Server_2_Domain"),String)
            End Get
            Set
                Me("Server_2_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2549")>  _
        Public Property Server_2_Port() As String
            Get
                Return CType(Me("Server_2_Port"),String)
            End Get
            Set
                Me("Server_2_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property Server_2_Test_Period() As String
            Get
                Return CType(Me("Server_2_Test_Period"),String)
            End Get
            Set
                Me("Server_2_Test_Period") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Server_2_Test_Period_Q() As Integer
            Get
                Return CType(Me("Server_2_Test_Period_Q"),Integer)
            End Get
            Set
                Me("Server_2_Test_Period_Q") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_2_Backup_Enable() As Boolean
            Get
                Return CType(Me("Server_2_Backup_Enable"),Boolean)
            End Get
            Set
                Me("Server_2_Backup_Enable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Server_2_Backup_Radio_IP() As Boolean
            Get
                Return CType(Me("Server_2_Backup_Radio_IP"),Boolean)
            End Get
            Set
                Me("Server_2_Backup_Radio_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Server_2_Backup_Radio_Domain() As Boolean
            Get
                Return CType(Me("Server_2_Backup_Radio_Domain"),Boolean)
            End Get
            Set
                Me("Server_2_Backup_Radio_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.1.231")>  _
        Public Property Server_2_Backup_IP() As String
            Get
                Return CType(Me("Server_2_Backup_IP"),String)
            End Get
            Set
                Me("Server_2_Backup_IP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Server_2_Backup_Domain() As String
            Get
                Return CType(Me("Server_2_Backup_Domain"),String)
            End Get
            Set
                Me("Server_2_Backup_Domain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2550")>  _
        Public Property Server_2_Backup_Port() As String
            Get
                Return CType(Me("Server_2_Backup_Port"),String)
            End Get
            Set
                Me("Server_2_Backup_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMS_Number_1() As String
            Get
                Return CType(Me("SMS_Number_1"),String)
            End Get
            Set
                Me("SMS_Number_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMS_Number_2() As String
            Get
                Return CType(Me("SMS_Number_2"),String)
            End Get
            Set
                Me("SMS_Number_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMS_Number_3() As String
            Get
                Return CType(Me("SMS_Number_3"),String)
            End Get
            Set
                Me("SMS_Number_3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMS_Number_4() As String
            Get
                Return CType(Me("SMS_Number_4"),String)
            End Get
            Set
                Me("SMS_Number_4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMS_Number_5() As String
            Get
                Return CType(Me("SMS_Number_5"),String)
            End Get
            Set
                Me("SMS_Number_5") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Programmer_GPRS_DalsaTia.My.MySettings
            Get
                Return Global.Programmer_GPRS_DalsaTia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

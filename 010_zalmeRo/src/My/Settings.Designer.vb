Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegPath() As String
            Get
                Return CType(Me("RegPath"),String)
            End Get
            Set
                Me("RegPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SavePath() As String
            Get
                Return CType(Me("SavePath"),String)
            End Get
            Set
                Me("SavePath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Counter() As Integer
            Get
                Return CType(Me("Counter"),Integer)
            End Get
            Set
                Me("Counter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property updateTime() As Date
            Get
                Return CType(Me("updateTime"),Date)
            End Get
            Set
                Me("updateTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.lanrenex.com.au/userRegister/register.asmx")>  _
        Public ReadOnly Property zalmeRo_localhostRegister_Register() As String
            Get
                Return CType(Me("zalmeRo_localhostRegister_Register"),String)
            End Get
        End Property
    
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/qcupdate/qcupdate.asmx")>  _
        Public ReadOnly Property LabQC_au_com_lanrenex1_QCService() As String
            Get
                Return CType(Me("LabQC_au_com_lanrenex1_QCService"),String)
            End Get
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DataFolder() As String
            Get
                Return CType(Me("DataFolder"),String)
            End Get
            Set
                Me("DataFolder") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ImageFolder() As String
            Get
                Return CType(Me("ImageFolder"),String)
            End Get
            Set
                Me("ImageFolder") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LOContact() As String
            Get
                Return CType(Me("LOContact"),String)
            End Get
            Set
                Me("LOContact") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DensAutoID() As Boolean
            Get
                Return CType(Me("DensAutoID"),Boolean)
            End Get
            Set
                Me("DensAutoID") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LastSent() As Boolean
            Get
                Return CType(Me("LastSent"),Boolean)
            End Get
            Set
                Me("LastSent") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Data2Send() As Boolean
            Get
                Return CType(Me("Data2Send"),Boolean)
            End Get
            Set
                Me("Data2Send") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UpgradeSet() As Boolean
            Get
                Return CType(Me("UpgradeSet"),Boolean)
            End Get
            Set
                Me("UpgradeSet") = value
            End Set
        End Property
    
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://qcservices.example/qcdatabackup/qcdatabackup.asmx")>  _
        Public ReadOnly Property zalmeRo_zalmeroQCDataBackup_MTOM() As String
            Get
                Return CType(Me("zalmeRo_zalmeroQCDataBackup_MTOM"),String)
            End Get
        End Property
    
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\bin\QmMaster220.mdb")>  _
        Public ReadOnly Property QmMasterConnectionString() As String
            Get
                Return CType(Me("QmMasterConnectionString"),String)
            End Get
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property windowStart() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("windowStart"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("windowStart") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ChartShow() As Boolean
            Get
                Return CType(Me("ChartShow"),Boolean)
            End Get
            Set
                Me("ChartShow") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property chartPoints() As Short
            Get
                Return CType(Me("chartPoints"),Short)
            End Get
            Set
                Me("chartPoints") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property chartLimitBands() As Short
            Get
                Return CType(Me("chartLimitBands"),Short)
            End Get
            Set
                Me("chartLimitBands") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.5")>  _
        Public Property chartLineWidth() As Single
            Get
                Return CType(Me("chartLineWidth"),Single)
            End Get
            Set
                Me("chartLineWidth") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("625")>  _
        Public Property chartHeight() As Integer
            Get
                Return CType(Me("chartHeight"),Integer)
            End Get
            Set
                Me("chartHeight") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("720")>  _
        Public Property chartWidth() As Integer
            Get
                Return CType(Me("chartWidth"),Integer)
            End Get
            Set
                Me("chartWidth") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property chartComment() As Boolean
            Get
                Return CType(Me("chartComment"),Boolean)
            End Get
            Set
                Me("chartComment") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("00:10:00")>  _
        Public Property timeSend() As Global.System.TimeSpan
            Get
                Return CType(Me("timeSend"),Global.System.TimeSpan)
            End Get
            Set
                Me("timeSend") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property confirmWeb() As Boolean
            Get
                Return CType(Me("confirmWeb"),Boolean)
            End Get
            Set
                Me("confirmWeb") = value
            End Set
        End Property
    
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://qcservices.example/qcdata/qcdata.asmx")>  _
        Public Property QCSettings_zalmeroData_QCDataService() As String
            Get
                Return CType(Me("QCSettings_zalmeroData_QCDataService"),String)
            End Get
            Set
                Me("QCSettings_zalmeroData_QCDataService") = value
            End Set
        End Property
    
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:4488/QCDiagnostics/QCDiagnostics.asmx")>  _
        Public ReadOnly Property zalmeRo_localhostDiagnostic_QCDiagService() As String
            Get
                Return CType(Me("zalmeRo_localhostDiagnostic_QCDiagService"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.zalmeRo.My.MySettings
            Get
                Return Global.zalmeRo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

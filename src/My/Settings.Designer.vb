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
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckBoxModeAll() As Boolean
            Get
                Return CType(Me("CheckBoxModeAll"),Boolean)
            End Get
            Set
                Me("CheckBoxModeAll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckBoxModeCW() As Boolean
            Get
                Return CType(Me("CheckBoxModeCW"),Boolean)
            End Get
            Set
                Me("CheckBoxModeCW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxModeSSB() As Boolean
            Get
                Return CType(Me("CheckBoxModeSSB"),Boolean)
            End Get
            Set
                Me("CheckBoxModeSSB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxModeRTTY() As Boolean
            Get
                Return CType(Me("CheckBoxModeRTTY"),Boolean)
            End Get
            Set
                Me("CheckBoxModeRTTY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxModeFM() As Boolean
            Get
                Return CType(Me("CheckBoxModeFM"),Boolean)
            End Get
            Set
                Me("CheckBoxModeFM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxModeAM() As Boolean
            Get
                Return CType(Me("CheckBoxModeAM"),Boolean)
            End Get
            Set
                Me("CheckBoxModeAM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxModeAny() As Boolean
            Get
                Return CType(Me("CheckBoxModeAny"),Boolean)
            End Get
            Set
                Me("CheckBoxModeAny") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PSK")>  _
        Public Property TextBoxModeAny() As String
            Get
                Return CType(Me("TextBoxModeAny"),String)
            End Get
            Set
                Me("TextBoxModeAny") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2011-12-11")>  _
        Public Property DateTimePicker1() As Date
            Get
                Return CType(Me("DateTimePicker1"),Date)
            End Get
            Set
                Me("DateTimePicker1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2011-12-11")>  _
        Public Property DateTimePicker2() As Date
            Get
                Return CType(Me("DateTimePicker2"),Date)
            End Get
            Set
                Me("DateTimePicker2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property TextBoxMinimumQsoCount() As String
            Get
                Return CType(Me("TextBoxMinimumQsoCount"),String)
            End Get
            Set
                Me("TextBoxMinimumQsoCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckBoxIsExpanded() As Boolean
            Get
                Return CType(Me("CheckBoxIsExpanded"),Boolean)
            End Get
            Set
                Me("CheckBoxIsExpanded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LogFileName() As String
            Get
                Return CType(Me("LogFileName"),String)
            End Get
            Set
                Me("LogFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ResultFileName() As String
            Get
                Return CType(Me("ResultFileName"),String)
            End Get
            Set
                Me("ResultFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RadioButtonPeriodAll() As Boolean
            Get
                Return CType(Me("RadioButtonPeriodAll"),Boolean)
            End Get
            Set
                Me("RadioButtonPeriodAll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RadioButtonPeriodYear() As Boolean
            Get
                Return CType(Me("RadioButtonPeriodYear"),Boolean)
            End Get
            Set
                Me("RadioButtonPeriodYear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RadioButtonPeriodMonth() As Boolean
            Get
                Return CType(Me("RadioButtonPeriodMonth"),Boolean)
            End Get
            Set
                Me("RadioButtonPeriodMonth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RadioButtonPeriodDay() As Boolean
            Get
                Return CType(Me("RadioButtonPeriodDay"),Boolean)
            End Get
            Set
                Me("RadioButtonPeriodDay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RadioButtonPeriodAny() As Boolean
            Get
                Return CType(Me("RadioButtonPeriodAny"),Boolean)
            End Get
            Set
                Me("RadioButtonPeriodAny") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MenuSettingShowStartupWindow() As Boolean
            Get
                Return CType(Me("MenuSettingShowStartupWindow"),Boolean)
            End Get
            Set
                Me("MenuSettingShowStartupWindow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")>  _
        Public Property FormXxxCcLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FormXxxCcLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FormXxxCcLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyCallsign() As String
            Get
                Return CType(Me("MyCallsign"),String)
            End Get
            Set
                Me("MyCallsign") = value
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
        Friend ReadOnly Property Settings() As Global.xxxCC.My.MySettings
            Get
                Return Global.xxxCC.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

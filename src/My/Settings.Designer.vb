Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormMain_Left() As Integer
            Get
                Return CType(Me("FormMain_Left"),Integer)
            End Get
            Set
                Me("FormMain_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormMain_Top() As Integer
            Get
                Return CType(Me("FormMain_Top"),Integer)
            End Get
            Set
                Me("FormMain_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("840")>  _
        Public Property FormMain_Width() As Integer
            Get
                Return CType(Me("FormMain_Width"),Integer)
            End Get
            Set
                Me("FormMain_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("340")>  _
        Public Property FormMain_Height() As Integer
            Get
                Return CType(Me("FormMain_Height"),Integer)
            End Get
            Set
                Me("FormMain_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%ProgramW6432%\Common Files\microsoft shared\ink")>  _
        Public Property KeyboardPathName() As String
            Get
                Return CType(Me("KeyboardPathName"),String)
            End Get
            Set
                Me("KeyboardPathName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TabTip.exe")>  _
        Public Property KeyboardFileName() As String
            Get
                Return CType(Me("KeyboardFileName"),String)
            End Get
            Set
                Me("KeyboardFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormSetting_Left() As Integer
            Get
                Return CType(Me("FormSetting_Left"),Integer)
            End Get
            Set
                Me("FormSetting_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormSetting_Top() As Integer
            Get
                Return CType(Me("FormSetting_Top"),Integer)
            End Get
            Set
                Me("FormSetting_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("450")>  _
        Public Property FormSetting_Width() As Integer
            Get
                Return CType(Me("FormSetting_Width"),Integer)
            End Get
            Set
                Me("FormSetting_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("400")>  _
        Public Property FormSetting_Height() As Integer
            Get
                Return CType(Me("FormSetting_Height"),Integer)
            End Get
            Set
                Me("FormSetting_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormSetting_MaximizeBox() As Boolean
            Get
                Return CType(Me("FormSetting_MaximizeBox"),Boolean)
            End Get
            Set
                Me("FormSetting_MaximizeBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname1() As String
            Get
                Return CType(Me("Nickname1"),String)
            End Get
            Set
                Me("Nickname1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname2() As String
            Get
                Return CType(Me("Nickname2"),String)
            End Get
            Set
                Me("Nickname2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname3() As String
            Get
                Return CType(Me("Nickname3"),String)
            End Get
            Set
                Me("Nickname3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath1() As String
            Get
                Return CType(Me("FolderPath1"),String)
            End Get
            Set
                Me("FolderPath1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath2() As String
            Get
                Return CType(Me("FolderPath2"),String)
            End Get
            Set
                Me("FolderPath2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath3() As String
            Get
                Return CType(Me("FolderPath3"),String)
            End Get
            Set
                Me("FolderPath3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SelectIndex() As String
            Get
                Return CType(Me("SelectIndex"),String)
            End Get
            Set
                Me("SelectIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property JudgmentCount() As Integer
            Get
                Return CType(Me("JudgmentCount"),Integer)
            End Get
            Set
                Me("JudgmentCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.02")>  _
        Public Property JudgmentTime() As Single
            Get
                Return CType(Me("JudgmentTime"),Single)
            End Get
            Set
                Me("JudgmentTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("230")>  _
        Public Property RadioButtonLeft1() As Integer
            Get
                Return CType(Me("RadioButtonLeft1"),Integer)
            End Get
            Set
                Me("RadioButtonLeft1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("330")>  _
        Public Property RadioButtonLeft2() As Integer
            Get
                Return CType(Me("RadioButtonLeft2"),Integer)
            End Get
            Set
                Me("RadioButtonLeft2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("430")>  _
        Public Property RadioButtonLeft3() As Integer
            Get
                Return CType(Me("RadioButtonLeft3"),Integer)
            End Get
            Set
                Me("RadioButtonLeft3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch1() As Boolean
            Get
                Return CType(Me("FileNameSearch1"),Boolean)
            End Get
            Set
                Me("FileNameSearch1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch2() As Boolean
            Get
                Return CType(Me("FileNameSearch2"),Boolean)
            End Get
            Set
                Me("FileNameSearch2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch3() As Boolean
            Get
                Return CType(Me("FileNameSearch3"),Boolean)
            End Get
            Set
                Me("FileNameSearch3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder1() As Boolean
            Get
                Return CType(Me("SubFolder1"),Boolean)
            End Get
            Set
                Me("SubFolder1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder2() As Boolean
            Get
                Return CType(Me("SubFolder2"),Boolean)
            End Get
            Set
                Me("SubFolder2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder3() As Boolean
            Get
                Return CType(Me("SubFolder3"),Boolean)
            End Get
            Set
                Me("SubFolder3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache1() As Boolean
            Get
                Return CType(Me("PreCache1"),Boolean)
            End Get
            Set
                Me("PreCache1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache2() As Boolean
            Get
                Return CType(Me("PreCache2"),Boolean)
            End Get
            Set
                Me("PreCache2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache3() As Boolean
            Get
                Return CType(Me("PreCache3"),Boolean)
            End Get
            Set
                Me("PreCache3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen1() As Boolean
            Get
                Return CType(Me("IgnoreHyphen1"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen2() As Boolean
            Get
                Return CType(Me("IgnoreHyphen2"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen3() As Boolean
            Get
                Return CType(Me("IgnoreHyphen3"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces1() As Boolean
            Get
                Return CType(Me("IgnoreSpaces1"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces2() As Boolean
            Get
                Return CType(Me("IgnoreSpaces2"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces3() As Boolean
            Get
                Return CType(Me("IgnoreSpaces3"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView1() As Boolean
            Get
                Return CType(Me("FullHalfSameView1"),Boolean)
            End Get
            Set
                Me("FullHalfSameView1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView2() As Boolean
            Get
                Return CType(Me("FullHalfSameView2"),Boolean)
            End Get
            Set
                Me("FullHalfSameView2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView3() As Boolean
            Get
                Return CType(Me("FullHalfSameView3"),Boolean)
            End Get
            Set
                Me("FullHalfSameView3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView1() As Boolean
            Get
                Return CType(Me("UpperLowerSameView1"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView2() As Boolean
            Get
                Return CType(Me("UpperLowerSameView2"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView3() As Boolean
            Get
                Return CType(Me("UpperLowerSameView3"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%UserProfile%\Desktop")>  _
        Public Property FolderPath0() As String
            Get
                Return CType(Me("FolderPath0"),String)
            End Get
            Set
                Me("FolderPath0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath4() As String
            Get
                Return CType(Me("FolderPath4"),String)
            End Get
            Set
                Me("FolderPath4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("デスクトップ")>  _
        Public Property Nickname0() As String
            Get
                Return CType(Me("Nickname0"),String)
            End Get
            Set
                Me("Nickname0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname4() As String
            Get
                Return CType(Me("Nickname4"),String)
            End Get
            Set
                Me("Nickname4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder0() As Boolean
            Get
                Return CType(Me("SubFolder0"),Boolean)
            End Get
            Set
                Me("SubFolder0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder4() As Boolean
            Get
                Return CType(Me("SubFolder4"),Boolean)
            End Get
            Set
                Me("SubFolder4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch0() As Boolean
            Get
                Return CType(Me("FileNameSearch0"),Boolean)
            End Get
            Set
                Me("FileNameSearch0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch4() As Boolean
            Get
                Return CType(Me("FileNameSearch4"),Boolean)
            End Get
            Set
                Me("FileNameSearch4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache0() As Boolean
            Get
                Return CType(Me("PreCache0"),Boolean)
            End Get
            Set
                Me("PreCache0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache4() As Boolean
            Get
                Return CType(Me("PreCache4"),Boolean)
            End Get
            Set
                Me("PreCache4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen0() As Boolean
            Get
                Return CType(Me("IgnoreHyphen0"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen4() As Boolean
            Get
                Return CType(Me("IgnoreHyphen4"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces0() As Boolean
            Get
                Return CType(Me("IgnoreSpaces0"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces4() As Boolean
            Get
                Return CType(Me("IgnoreSpaces4"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("130")>  _
        Public Property RadioButtonLeft0() As Integer
            Get
                Return CType(Me("RadioButtonLeft0"),Integer)
            End Get
            Set
                Me("RadioButtonLeft0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("530")>  _
        Public Property RadioButtonLeft4() As Integer
            Get
                Return CType(Me("RadioButtonLeft4"),Integer)
            End Get
            Set
                Me("RadioButtonLeft4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView0() As Boolean
            Get
                Return CType(Me("FullHalfSameView0"),Boolean)
            End Get
            Set
                Me("FullHalfSameView0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView4() As Boolean
            Get
                Return CType(Me("FullHalfSameView4"),Boolean)
            End Get
            Set
                Me("FullHalfSameView4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView0() As Boolean
            Get
                Return CType(Me("UpperLowerSameView0"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView4() As Boolean
            Get
                Return CType(Me("UpperLowerSameView4"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth0() As Boolean
            Get
                Return CType(Me("AutoColumnWidth0"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth1() As Boolean
            Get
                Return CType(Me("AutoColumnWidth1"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth2() As Boolean
            Get
                Return CType(Me("AutoColumnWidth2"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth3() As Boolean
            Get
                Return CType(Me("AutoColumnWidth3"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth4() As Boolean
            Get
                Return CType(Me("AutoColumnWidth4"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost0() As Boolean
            Get
                Return CType(Me("FormMainTopMost0"),Boolean)
            End Get
            Set
                Me("FormMainTopMost0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost1() As Boolean
            Get
                Return CType(Me("FormMainTopMost1"),Boolean)
            End Get
            Set
                Me("FormMainTopMost1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost2() As Boolean
            Get
                Return CType(Me("FormMainTopMost2"),Boolean)
            End Get
            Set
                Me("FormMainTopMost2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost3() As Boolean
            Get
                Return CType(Me("FormMainTopMost3"),Boolean)
            End Get
            Set
                Me("FormMainTopMost3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost4() As Boolean
            Get
                Return CType(Me("FormMainTopMost4"),Boolean)
            End Get
            Set
                Me("FormMainTopMost4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath5() As String
            Get
                Return CType(Me("FolderPath5"),String)
            End Get
            Set
                Me("FolderPath5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath6() As String
            Get
                Return CType(Me("FolderPath6"),String)
            End Get
            Set
                Me("FolderPath6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath7() As String
            Get
                Return CType(Me("FolderPath7"),String)
            End Get
            Set
                Me("FolderPath7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath8() As String
            Get
                Return CType(Me("FolderPath8"),String)
            End Get
            Set
                Me("FolderPath8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FolderPath9() As String
            Get
                Return CType(Me("FolderPath9"),String)
            End Get
            Set
                Me("FolderPath9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname5() As String
            Get
                Return CType(Me("Nickname5"),String)
            End Get
            Set
                Me("Nickname5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname6() As String
            Get
                Return CType(Me("Nickname6"),String)
            End Get
            Set
                Me("Nickname6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname7() As String
            Get
                Return CType(Me("Nickname7"),String)
            End Get
            Set
                Me("Nickname7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname8() As String
            Get
                Return CType(Me("Nickname8"),String)
            End Get
            Set
                Me("Nickname8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nickname9() As String
            Get
                Return CType(Me("Nickname9"),String)
            End Get
            Set
                Me("Nickname9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder5() As Boolean
            Get
                Return CType(Me("SubFolder5"),Boolean)
            End Get
            Set
                Me("SubFolder5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder6() As Boolean
            Get
                Return CType(Me("SubFolder6"),Boolean)
            End Get
            Set
                Me("SubFolder6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder7() As Boolean
            Get
                Return CType(Me("SubFolder7"),Boolean)
            End Get
            Set
                Me("SubFolder7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder8() As Boolean
            Get
                Return CType(Me("SubFolder8"),Boolean)
            End Get
            Set
                Me("SubFolder8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubFolder9() As Boolean
            Get
                Return CType(Me("SubFolder9"),Boolean)
            End Get
            Set
                Me("SubFolder9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch5() As Boolean
            Get
                Return CType(Me("FileNameSearch5"),Boolean)
            End Get
            Set
                Me("FileNameSearch5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch6() As Boolean
            Get
                Return CType(Me("FileNameSearch6"),Boolean)
            End Get
            Set
                Me("FileNameSearch6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch7() As Boolean
            Get
                Return CType(Me("FileNameSearch7"),Boolean)
            End Get
            Set
                Me("FileNameSearch7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch8() As Boolean
            Get
                Return CType(Me("FileNameSearch8"),Boolean)
            End Get
            Set
                Me("FileNameSearch8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileNameSearch9() As Boolean
            Get
                Return CType(Me("FileNameSearch9"),Boolean)
            End Get
            Set
                Me("FileNameSearch9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache5() As Boolean
            Get
                Return CType(Me("PreCache5"),Boolean)
            End Get
            Set
                Me("PreCache5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache6() As Boolean
            Get
                Return CType(Me("PreCache6"),Boolean)
            End Get
            Set
                Me("PreCache6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache7() As Boolean
            Get
                Return CType(Me("PreCache7"),Boolean)
            End Get
            Set
                Me("PreCache7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache8() As Boolean
            Get
                Return CType(Me("PreCache8"),Boolean)
            End Get
            Set
                Me("PreCache8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PreCache9() As Boolean
            Get
                Return CType(Me("PreCache9"),Boolean)
            End Get
            Set
                Me("PreCache9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen5() As Boolean
            Get
                Return CType(Me("IgnoreHyphen5"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen6() As Boolean
            Get
                Return CType(Me("IgnoreHyphen6"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen7() As Boolean
            Get
                Return CType(Me("IgnoreHyphen7"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen8() As Boolean
            Get
                Return CType(Me("IgnoreHyphen8"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreHyphen9() As Boolean
            Get
                Return CType(Me("IgnoreHyphen9"),Boolean)
            End Get
            Set
                Me("IgnoreHyphen9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces5() As Boolean
            Get
                Return CType(Me("IgnoreSpaces5"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces6() As Boolean
            Get
                Return CType(Me("IgnoreSpaces6"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces7() As Boolean
            Get
                Return CType(Me("IgnoreSpaces7"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces8() As Boolean
            Get
                Return CType(Me("IgnoreSpaces8"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IgnoreSpaces9() As Boolean
            Get
                Return CType(Me("IgnoreSpaces9"),Boolean)
            End Get
            Set
                Me("IgnoreSpaces9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("630")>  _
        Public Property RadioButtonLeft5() As Integer
            Get
                Return CType(Me("RadioButtonLeft5"),Integer)
            End Get
            Set
                Me("RadioButtonLeft5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("730")>  _
        Public Property RadioButtonLeft6() As Integer
            Get
                Return CType(Me("RadioButtonLeft6"),Integer)
            End Get
            Set
                Me("RadioButtonLeft6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("830")>  _
        Public Property RadioButtonLeft7() As Integer
            Get
                Return CType(Me("RadioButtonLeft7"),Integer)
            End Get
            Set
                Me("RadioButtonLeft7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("930")>  _
        Public Property RadioButtonLeft8() As Integer
            Get
                Return CType(Me("RadioButtonLeft8"),Integer)
            End Get
            Set
                Me("RadioButtonLeft8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1030")>  _
        Public Property RadioButtonLeft9() As Integer
            Get
                Return CType(Me("RadioButtonLeft9"),Integer)
            End Get
            Set
                Me("RadioButtonLeft9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth5() As Boolean
            Get
                Return CType(Me("AutoColumnWidth5"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth6() As Boolean
            Get
                Return CType(Me("AutoColumnWidth6"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth7() As Boolean
            Get
                Return CType(Me("AutoColumnWidth7"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth8() As Boolean
            Get
                Return CType(Me("AutoColumnWidth8"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoColumnWidth9() As Boolean
            Get
                Return CType(Me("AutoColumnWidth9"),Boolean)
            End Get
            Set
                Me("AutoColumnWidth9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost5() As Boolean
            Get
                Return CType(Me("FormMainTopMost5"),Boolean)
            End Get
            Set
                Me("FormMainTopMost5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost6() As Boolean
            Get
                Return CType(Me("FormMainTopMost6"),Boolean)
            End Get
            Set
                Me("FormMainTopMost6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost7() As Boolean
            Get
                Return CType(Me("FormMainTopMost7"),Boolean)
            End Get
            Set
                Me("FormMainTopMost7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost8() As Boolean
            Get
                Return CType(Me("FormMainTopMost8"),Boolean)
            End Get
            Set
                Me("FormMainTopMost8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormMainTopMost9() As Boolean
            Get
                Return CType(Me("FormMainTopMost9"),Boolean)
            End Get
            Set
                Me("FormMainTopMost9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView5() As Boolean
            Get
                Return CType(Me("FullHalfSameView5"),Boolean)
            End Get
            Set
                Me("FullHalfSameView5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView6() As Boolean
            Get
                Return CType(Me("FullHalfSameView6"),Boolean)
            End Get
            Set
                Me("FullHalfSameView6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView7() As Boolean
            Get
                Return CType(Me("FullHalfSameView7"),Boolean)
            End Get
            Set
                Me("FullHalfSameView7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView8() As Boolean
            Get
                Return CType(Me("FullHalfSameView8"),Boolean)
            End Get
            Set
                Me("FullHalfSameView8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FullHalfSameView9() As Boolean
            Get
                Return CType(Me("FullHalfSameView9"),Boolean)
            End Get
            Set
                Me("FullHalfSameView9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView5() As Boolean
            Get
                Return CType(Me("UpperLowerSameView5"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView6() As Boolean
            Get
                Return CType(Me("UpperLowerSameView6"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView7() As Boolean
            Get
                Return CType(Me("UpperLowerSameView7"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView8() As Boolean
            Get
                Return CType(Me("UpperLowerSameView8"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpperLowerSameView9() As Boolean
            Get
                Return CType(Me("UpperLowerSameView9"),Boolean)
            End Get
            Set
                Me("UpperLowerSameView9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow0() As Boolean
            Get
                Return CType(Me("OptionButtonShow0"),Boolean)
            End Get
            Set
                Me("OptionButtonShow0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow1() As Boolean
            Get
                Return CType(Me("OptionButtonShow1"),Boolean)
            End Get
            Set
                Me("OptionButtonShow1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow2() As Boolean
            Get
                Return CType(Me("OptionButtonShow2"),Boolean)
            End Get
            Set
                Me("OptionButtonShow2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow3() As Boolean
            Get
                Return CType(Me("OptionButtonShow3"),Boolean)
            End Get
            Set
                Me("OptionButtonShow3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow4() As Boolean
            Get
                Return CType(Me("OptionButtonShow4"),Boolean)
            End Get
            Set
                Me("OptionButtonShow4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow5() As Boolean
            Get
                Return CType(Me("OptionButtonShow5"),Boolean)
            End Get
            Set
                Me("OptionButtonShow5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow6() As Boolean
            Get
                Return CType(Me("OptionButtonShow6"),Boolean)
            End Get
            Set
                Me("OptionButtonShow6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow7() As Boolean
            Get
                Return CType(Me("OptionButtonShow7"),Boolean)
            End Get
            Set
                Me("OptionButtonShow7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow8() As Boolean
            Get
                Return CType(Me("OptionButtonShow8"),Boolean)
            End Get
            Set
                Me("OptionButtonShow8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionButtonShow9() As Boolean
            Get
                Return CType(Me("OptionButtonShow9"),Boolean)
            End Get
            Set
                Me("OptionButtonShow9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow0() As Boolean
            Get
                Return CType(Me("OptionShow0"),Boolean)
            End Get
            Set
                Me("OptionShow0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow1() As Boolean
            Get
                Return CType(Me("OptionShow1"),Boolean)
            End Get
            Set
                Me("OptionShow1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow2() As Boolean
            Get
                Return CType(Me("OptionShow2"),Boolean)
            End Get
            Set
                Me("OptionShow2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow3() As Boolean
            Get
                Return CType(Me("OptionShow3"),Boolean)
            End Get
            Set
                Me("OptionShow3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow4() As Boolean
            Get
                Return CType(Me("OptionShow4"),Boolean)
            End Get
            Set
                Me("OptionShow4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow5() As Boolean
            Get
                Return CType(Me("OptionShow5"),Boolean)
            End Get
            Set
                Me("OptionShow5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow6() As Boolean
            Get
                Return CType(Me("OptionShow6"),Boolean)
            End Get
            Set
                Me("OptionShow6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow7() As Boolean
            Get
                Return CType(Me("OptionShow7"),Boolean)
            End Get
            Set
                Me("OptionShow7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow8() As Boolean
            Get
                Return CType(Me("OptionShow8"),Boolean)
            End Get
            Set
                Me("OptionShow8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OptionShow9() As Boolean
            Get
                Return CType(Me("OptionShow9"),Boolean)
            End Get
            Set
                Me("OptionShow9") = value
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
        Friend ReadOnly Property Settings() As Global.AsFileSearch.My.MySettings
            Get
                Return Global.AsFileSearch.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.1.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
    
    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            Return defaultInstance
        End Get
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property mecolor() As String
        Get
            Return CType(Me("mecolor"),String)
        End Get
        Set
            Me("mecolor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("black")>  _
    Public Property backcolor() As String
        Get
            Return CType(Me("backcolor"),String)
        End Get
        Set
            Me("backcolor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("mini")>  _
    Public Property METROSTATE() As String
        Get
            Return CType(Me("METROSTATE"),String)
        End Get
        Set
            Me("METROSTATE") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("true")>  _
    Public Property transparant() As String
        Get
            Return CType(Me("transparant"),String)
        End Get
        Set
            Me("transparant") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property meresponse() As String
        Get
            Return CType(Me("meresponse"),String)
        End Get
        Set
            Me("meresponse") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
    Public Property battery() As String
        Get
            Return CType(Me("battery"),String)
        End Get
        Set
            Me("battery") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_visited() As String
        Get
            Return CType(Me("Me_social_visited"),String)
        End Get
        Set
            Me("Me_social_visited") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_people() As String
        Get
            Return CType(Me("Me_people"),String)
        End Get
        Set
            Me("Me_people") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property Me_social() As String
        Get
            Return CType(Me("Me_social"),String)
        End Get
        Set
            Me("Me_social") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("no requests possible")>  _
    Public Property Me_Request_Name() As String
        Get
            Return CType(Me("Me_Request_Name"),String)
        End Get
        Set
            Me("Me_Request_Name") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview1() As String
        Get
            Return CType(Me("Me_social_lastview1"),String)
        End Get
        Set
            Me("Me_social_lastview1") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview2() As String
        Get
            Return CType(Me("Me_social_lastview2"),String)
        End Get
        Set
            Me("Me_social_lastview2") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview3() As String
        Get
            Return CType(Me("Me_social_lastview3"),String)
        End Get
        Set
            Me("Me_social_lastview3") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview4() As String
        Get
            Return CType(Me("Me_social_lastview4"),String)
        End Get
        Set
            Me("Me_social_lastview4") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview5() As String
        Get
            Return CType(Me("Me_social_lastview5"),String)
        End Get
        Set
            Me("Me_social_lastview5") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview6() As String
        Get
            Return CType(Me("Me_social_lastview6"),String)
        End Get
        Set
            Me("Me_social_lastview6") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview7() As String
        Get
            Return CType(Me("Me_social_lastview7"),String)
        End Get
        Set
            Me("Me_social_lastview7") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview8() As String
        Get
            Return CType(Me("Me_social_lastview8"),String)
        End Get
        Set
            Me("Me_social_lastview8") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property Me_social_lastview9() As String
        Get
            Return CType(Me("Me_social_lastview9"),String)
        End Get
        Set
            Me("Me_social_lastview9") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property ia() As String
        Get
            Return CType(Me("ia"),String)
        End Get
        Set
            Me("ia") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property explorer_requestname() As String
        Get
            Return CType(Me("explorer_requestname"),String)
        End Get
        Set
            Me("explorer_requestname") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("offline")>  _
    Public Property Me_social_status() As String
        Get
            Return CType(Me("Me_social_status"),String)
        End Get
        Set
            Me("Me_social_status") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("white")>  _
    Public Property oppositecolor() As String
        Get
            Return CType(Me("oppositecolor"),String)
        End Get
        Set
            Me("oppositecolor") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property back2color() As String
        Get
            Return CType(Me("back2color"),String)
        End Get
        Set
            Me("back2color") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property droppeddirectory() As String
        Get
            Return CType(Me("droppeddirectory"),String)
        End Get
        Set
            Me("droppeddirectory") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property droppedfilename() As String
        Get
            Return CType(Me("droppedfilename"),String)
        End Get
        Set
            Me("droppedfilename") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property droppedfileextention() As String
        Get
            Return CType(Me("droppedfileextention"),String)
        End Get
        Set
            Me("droppedfileextention") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property droppedfull() As String
        Get
            Return CType(Me("droppedfull"),String)
        End Get
        Set
            Me("droppedfull") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property dropped2fileextentionstripped() As String
        Get
            Return CType(Me("dropped2fileextentionstripped"),String)
        End Get
        Set
            Me("dropped2fileextentionstripped") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("false")>  _
    Public Property Me_canvas_showgrid() As String
        Get
            Return CType(Me("Me_canvas_showgrid"),String)
        End Get
        Set
            Me("Me_canvas_showgrid") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("false")>  _
    Public Property Me_draw_fullscreen() As String
        Get
            Return CType(Me("Me_draw_fullscreen"),String)
        End Get
        Set
            Me("Me_draw_fullscreen") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("false")>  _
    Public Property Me_draw_presseddown_mousepointer() As String
        Get
            Return CType(Me("Me_draw_presseddown_mousepointer"),String)
        End Get
        Set
            Me("Me_draw_presseddown_mousepointer") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property me_draw_screenx() As String
        Get
            Return CType(Me("me_draw_screenx"),String)
        End Get
        Set
            Me("me_draw_screenx") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property me_draw_screeny() As String
        Get
            Return CType(Me("me_draw_screeny"),String)
        End Get
        Set
            Me("me_draw_screeny") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property me_draw_screenDrawedx() As String
        Get
            Return CType(Me("me_draw_screenDrawedx"),String)
        End Get
        Set
            Me("me_draw_screenDrawedx") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property me_draw_screen_drawwedy() As String
        Get
            Return CType(Me("me_draw_screen_drawwedy"),String)
        End Get
        Set
            Me("me_draw_screen_drawwedy") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("select")>  _
    Public Property me_draw_mode() As String
        Get
            Return CType(Me("me_draw_mode"),String)
        End Get
        Set
            Me("me_draw_mode") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
    Public Property me_draw_brushsize() As String
        Get
            Return CType(Me("me_draw_brushsize"),String)
        End Get
        Set
            Me("me_draw_brushsize") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("ellipse")>  _
    Public Property me_draw_brushtip() As String
        Get
            Return CType(Me("me_draw_brushtip"),String)
        End Get
        Set
            Me("me_draw_brushtip") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property me_draw_brush() As String
        Get
            Return CType(Me("me_draw_brush"),String)
        End Get
        Set
            Me("me_draw_brush") = value
        End Set
    End Property
End Class

<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0")> _
Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property Arpeggiate() As Boolean
        Get
            Return CType(Me("Arpeggiate"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("Arpeggiate") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property Reverse() As Boolean
        Get
            Return CType(Me("Reverse"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("Reverse") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
    Public Property Delay() As Double
        Get
            Return CType(Me("Delay"), Double)
        End Get
        Set(ByVal value As Double)
            Me("Delay") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
    Public Property NoteDuration() As Double
        Get
            Return CType(Me("NoteDuration"), Double)
        End Get
        Set(ByVal value As Double)
            Me("NoteDuration") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property Channel() As Integer
        Get
            Return CType(Me("Channel"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("Channel") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("127")> _
    Public Property Velocity() As Integer
        Get
            Return CType(Me("Velocity"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("Velocity") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property Patch() As Integer
        Get
            Return CType(Me("Patch"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("Patch") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("48")> _
    Public Property R1() As Integer
        Get
            Return CType(Me("R1"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("R1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("72")> _
    Public Property R2() As Integer
        Get
            Return CType(Me("R2"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("R2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("60")> _
    Public Property R0() As Integer
        Get
            Return CType(Me("R0"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("R0") = value
        End Set
    End Property
End Class

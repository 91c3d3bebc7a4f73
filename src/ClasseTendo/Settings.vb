' Typed application-settings class derived from ApplicationSettingsBase that exposes one shared
' instance through Default, plus a My.Settings property returning that same instance.
Option Strict Off
Option Explicit On

<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Created once when the class is first used, and every Default call returns this object.
    ''' </summary>
    Private Shared defaultInstance As Settings = New Settings

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
    End Sub

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property
End Class

Namespace My
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ClasseTendo.Settings
            Get
                ' Forwards to Settings.Default, so My.Settings and Settings.Default are the same
                ' object.
                Return Global.ClasseTendo.Settings.Default
            End Get
        End Property
    End Module
End Namespace

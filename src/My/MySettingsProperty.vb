' Exposes application settings as My.Settings, returning the shared MySettings.Default instance so
' all callers use one settings object.
Imports System.ComponentModel.Design

Namespace My

    <HideModuleName()>
    <DebuggerNonUserCode()>
    Friend Module MySettingsProperty

        <HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module

End Namespace

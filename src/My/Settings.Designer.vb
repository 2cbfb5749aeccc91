Imports System.Configuration
Imports System.ComponentModel

Namespace My

<CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.2.0.0"),
 EditorBrowsable(EditorBrowsableState.Advanced)>
Partial Friend NotInheritable Class MySettings
    Inherits ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(SettingsBase.Synchronized(New MySettings()), MySettings)

    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <DebuggerNonUserCode(), EditorBrowsable(EditorBrowsableState.Advanced)>
    Private Shared Sub AutoSaveSettings(sender As Object, e As EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub

    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            If Not addedHandler Then
                SyncLock addedHandlerLockObject
                    If Not addedHandler Then
                        AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                        addedHandler = True
                    End If
                End SyncLock
            End If
            Return defaultInstance
        End Get
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionLocalDataSource() As String
        Get
            Return CType(Me("ConexionLocalDataSource"), String)
        End Get
        Set(value As String)
            Me("ConexionLocalDataSource") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionLocalInitialCatalog() As String
        Get
            Return CType(Me("ConexionLocalInitialCatalog"), String)
        End Get
        Set(value As String)
            Me("ConexionLocalInitialCatalog") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionLocalUser() As String
        Get
            Return CType(Me("ConexionLocalUser"), String)
        End Get
        Set(value As String)
            Me("ConexionLocalUser") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionLocalPassword() As String
        Get
            Return CType(Me("ConexionLocalPassword"), String)
        End Get
        Set(value As String)
            Me("ConexionLocalPassword") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionMaestraDataSource() As String
        Get
            Return CType(Me("ConexionMaestraDataSource"), String)
        End Get
        Set(value As String)
            Me("ConexionMaestraDataSource") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionMaestraInitialCatalog() As String
        Get
            Return CType(Me("ConexionMaestraInitialCatalog"), String)
        End Get
        Set(value As String)
            Me("ConexionMaestraInitialCatalog") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionMaestraUsuario() As String
        Get
            Return CType(Me("ConexionMaestraUsuario"), String)
        End Get
        Set(value As String)
            Me("ConexionMaestraUsuario") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("")>
    Public Property ConexionMaestraPassword() As String
        Get
            Return CType(Me("ConexionMaestraPassword"), String)
        End Get
        Set(value As String)
            Me("ConexionMaestraPassword") = value
        End Set
    End Property

    <UserScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("False")>
    Public Property ActualizarMaestra() As Boolean
        Get
            Return CType(Me("ActualizarMaestra"), Boolean)
        End Get
        Set(value As Boolean)
            Me("ActualizarMaestra") = value
        End Set
    End Property

    <ApplicationScopedSetting(), DebuggerNonUserCode(), DefaultSettingValue("chile")>
    Public ReadOnly Property ClaveAdministrador() As String
        Get
            Return CType(Me("ClaveAdministrador"), String)
        End Get
    End Property
End Class

<HideModuleName(), DebuggerNonUserCode()>
Friend Module MySettingsProperty

    <Design.HelpKeyword("My.Settings")>
    Friend ReadOnly Property Settings() As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property
End Module
End Namespace

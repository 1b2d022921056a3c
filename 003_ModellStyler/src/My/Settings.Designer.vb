Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings-Funktion zum automatischen Speichern"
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

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Vorlage() As String
            Get
                Return CType(Me("Vorlage"), String)
            End Get
            Set(ByVal value As String)
                Me("Vorlage") = value
                RaiseEvent VorlageChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        'Die Bindung von txtVorlage folgt unter Mono nur diesem Ereignis, nicht PropertyChanged.
        Public Event VorlageChanged As Global.System.EventHandler

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("en")> _
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")> _
        Public Property PosMain() As Global.System.Drawing.Point
            Get
                Return CType(Me("PosMain"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("PosMain") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("150, 150")> _
        Public Property PosOptions() As Global.System.Drawing.Point
            Get
                Return CType(Me("PosOptions"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("PosOptions") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DimensionStyles() As Boolean
            Get
                Return CType(Me("DimensionStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DimensionStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DimensionStylesDelete() As Boolean
            Get
                Return CType(Me("DimensionStylesDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DimensionStylesDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DimensionStyleSet() As Boolean
            Get
                Return CType(Me("DimensionStyleSet"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DimensionStyleSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FaceStyles() As Boolean
            Get
                Return CType(Me("FaceStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FaceStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FaceStyleDelete() As Boolean
            Get
                Return CType(Me("FaceStyleDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FaceStyleDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FaceStyleSet() As Boolean
            Get
                Return CType(Me("FaceStyleSet"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FaceStyleSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property FillStyles() As Boolean
            Get
                Return CType(Me("FillStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FillStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property FillStyleDelete() As Boolean
            Get
                Return CType(Me("FillStyleDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FillStyleDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HatchPatternStyles() As Boolean
            Get
                Return CType(Me("HatchPatternStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HatchPatternStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HatchPatternStyleDelete() As Boolean
            Get
                Return CType(Me("HatchPatternStyleDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HatchPatternStyleDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LinearStyles() As Boolean
            Get
                Return CType(Me("LinearStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LinearStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LinearStyleDelete() As Boolean
            Get
                Return CType(Me("LinearStyleDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LinearStyleDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewStyles() As Boolean
            Get
                Return CType(Me("ViewStyles"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewStyleDelete() As Boolean
            Get
                Return CType(Me("ViewStyleDelete"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewStyleDelete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewStyleSet() As Boolean
            Get
                Return CType(Me("ViewStyleSet"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewStyleSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property OrientationSet() As Boolean
            Get
                Return CType(Me("OrientationSet"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OrientationSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Iso")> _
        Public Property Orientation() As String
            Get
                Return CType(Me("Orientation"), String)
            End Get
            Set(ByVal value As String)
                Me("Orientation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property UOM() As Boolean
            Get
                Return CType(Me("UOM"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PPOnSave() As Boolean
            Get
                Return CType(Me("PPOnSave"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PPOnSave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property StandardDimStyle() As String
            Get
                Return CType(Me("StandardDimStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("StandardDimStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property StandardViewStyle() As String
            Get
                Return CType(Me("StandardViewStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("StandardViewStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property KonstruktionFaceStyle() As String
            Get
                Return CType(Me("KonstruktionFaceStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("KonstruktionFaceStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property GewindeFaceStyle() As String
            Get
                Return CType(Me("GewindeFaceStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("GewindeFaceStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SchweißnahtFaceStyle() As String
            Get
                Return CType(Me("SchweißnahtFaceStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("SchweißnahtFaceStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideRefPlanes() As Boolean
            Get
                Return CType(Me("HideRefPlanes"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideRefPlanes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideCoordinateSystems() As Boolean
            Get
                Return CType(Me("HideCoordinateSystems"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideCoordinateSystems") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SubAssemblies() As Boolean
            Get
                Return CType(Me("SubAssemblies"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SubAssemblies") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Frames() As Boolean
            Get
                Return CType(Me("Frames"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Frames") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UnlockReadOnly() As Boolean
            Get
                Return CType(Me("UnlockReadOnly"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UnlockReadOnly") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StandardParts() As Boolean
            Get
                Return CType(Me("StandardParts"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StandardParts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("standard parts")> _
        Public Property StandardPartsString() As String
            Get
                Return CType(Me("StandardPartsString"), String)
            End Get
            Set(ByVal value As String)
                Me("StandardPartsString") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ModellStyler.My.MySettings
            Get
                Return Global.ModellStyler.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

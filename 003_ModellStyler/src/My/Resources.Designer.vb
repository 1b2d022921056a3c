Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ModellStyler.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Only part, sheet metal and assembly documents can be styled.
        '''</summary>
        Friend ReadOnly Property Errordestinationfiletype() As String
            Get
                Return ResourceManager.GetString("Errordestinationfiletype", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Wrong destination document
        '''</summary>
        Friend ReadOnly Property Errordestinationtitle() As String
            Get
                Return ResourceManager.GetString("Errordestinationtitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  The style template must be an assembly.
        '''</summary>
        Friend ReadOnly Property Errorsourcefiletype() As String
            Get
                Return ResourceManager.GetString("Errorsourcefiletype", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Wrong style template
        '''</summary>
        Friend ReadOnly Property Errorsourcetitle() As String
            Get
                Return ResourceManager.GetString("Errorsourcetitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Drag the files to be styled into the list
        '''</summary>
        Friend ReadOnly Property Statusdragfiles() As String
            Get
                Return ResourceManager.GetString("Statusdragfiles", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Ready
        '''</summary>
        Friend ReadOnly Property Statusready() As String
            Get
                Return ResourceManager.GetString("Statusready", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Processing files ...
        '''</summary>
        Friend ReadOnly Property Statusprocess() As String
            Get
                Return ResourceManager.GetString("Statusprocess", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Processing document {0} of {1} ...
        '''</summary>
        Friend ReadOnly Property Statusprocessdetail() As String
            Get
                Return ResourceManager.GetString("Statusprocessdetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  The active document has changed. Please start again.
        '''</summary>
        Friend ReadOnly Property Activefilechanged() As String
            Get
                Return ResourceManager.GetString("Activefilechanged", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Attention
        '''</summary>
        Friend ReadOnly Property Attention() As String
            Get
                Return ResourceManager.GetString("Attention", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Processing the active document ...
        '''</summary>
        Friend ReadOnly Property Statusactivefileprocess() As String
            Get
                Return ResourceManager.GetString("Statusactivefileprocess", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Activating all components ...
        '''</summary>
        Friend ReadOnly Property Statusactivate() As String
            Get
                Return ResourceManager.GetString("Statusactivate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Finding the components ...
        '''</summary>
        Friend ReadOnly Property Statusfindoccurences() As String
            Get
                Return ResourceManager.GetString("Statusfindoccurences", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Done in {0:0.0} seconds
        '''</summary>
        Friend ReadOnly Property Statusduration() As String
            Get
                Return ResourceManager.GetString("Statusduration", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Choose the style template
        '''</summary>
        Friend ReadOnly Property Filedialogtitel() As String
            Get
                Return ResourceManager.GetString("Filedialogtitel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Assemblies (*.asm)|*.asm|All files (*.*)|*.*
        '''</summary>
        Friend ReadOnly Property Filedialogfilter() As String
            Get
                Return ResourceManager.GetString("Filedialogfilter", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class res_Strings
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NGSGPX.res_Strings", GetType(res_Strings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property cvsOutSpecial() As String
            Get
                Return ResourceManager.GetString("cvsOutSpecial", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpx() As String
            Get
                Return ResourceManager.GetString("gpx", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWpt() As String
            Get
                Return ResourceManager.GetString("gpxWpt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWptGC() As String
            Get
                Return ResourceManager.GetString("gpxWptGC", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWptGCAttr() As String
            Get
                Return ResourceManager.GetString("gpxWptGCAttr", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWptGCLog() As String
            Get
                Return ResourceManager.GetString("gpxWptGCLog", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWptGSAK() As String
            Get
                Return ResourceManager.GetString("gpxWptGSAK", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpxWptGSAK7() As String
            Get
                Return ResourceManager.GetString("gpxWptGSAK7", resourceCulture)
            End Get
        End Property
    End Class
End Namespace

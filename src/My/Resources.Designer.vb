Namespace My.Resources
    
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module Resources
    
    ''' <summary>
    ''' Created on first use by ResourceManager and kept for the life of the process.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager
    
    ''' <summary>
    ''' Nothing means each lookup uses the current UI culture of the thread.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' The check is not locked; two threads arriving together could each build a manager,
            ' and the last one assigned is kept.
            If ReferenceEquals(resourceMan, Nothing) Then
                ' Looks up resources named "Basilica.Resources" in this assembly, so renaming the
                ' namespace or the resource file breaks every lookup below.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Basilica.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Remplace la propriété CurrentUICulture du thread actuel pour toutes
    '  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            ' Setting this changes the culture for every later lookup through this module, not
            ' just for one call.
            resourceCulture = value
        End Set
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property Background_001() As System.Drawing.Bitmap
        Get
            ' A missing resource name makes GetObject return Nothing, so the property returns
            ' Nothing rather than throwing.
            Dim obj As Object = ResourceManager.GetObject("Background_001", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property blue90x30_off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("blue90x30_off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property blue90x30_on() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("blue90x30_on", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property button90xx30lightWood() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("button90xx30lightWood", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property button90xx30wood() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("button90xx30wood", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property knob72off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("knob72off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property knob84off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("knob84off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property Stop84x84_Off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Stop84x84_Off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property Tab80x100_White_Off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Tab80x100_White_Off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une chaîne localisée semblable à new 2954 0 0 1 1 0 0 0 2 0 2 0 0
    'new 2952 0 0 1 1 0 0 0 2 0 2 0 0
    'new 2950 0 0 1 1 0 0 0 2 0 2 0 0.
    '</summary>
    Friend ReadOnly Property TextFile1() As String
        Get
            ' Returns Nothing when the string resource is absent.
            Return ResourceManager.GetString("TextFile1", resourceCulture)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property yellow90x30_off() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("yellow90x30_off", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    '<summary>
    '  Recherche une ressource localisée du type Bitmap.
    '</summary>
    Friend ReadOnly Property yellow90x30_on() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("yellow90x30_on", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
End Namespace

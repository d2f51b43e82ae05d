Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Inventory_Essentials.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AddHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AddHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property app() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("app", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cancel16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CheckHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CheckHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CMV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CMV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CMVID() As String
            Get
                Return ResourceManager.GetString("CMVID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CMVLab() As String
            Get
                Return ResourceManager.GetString("CMVLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CMVName() As String
            Get
                Return ResourceManager.GetString("CMVName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CollapseButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CollapseButton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CollapseButtonSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CollapseButtonSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CollapseUpButtonSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CollapseUpButtonSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultCMVParams() As String
            Get
                Return ResourceManager.GetString("DefaultCMVParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultCMVPath() As String
            Get
                Return ResourceManager.GetString("DefaultCMVPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultCMVType() As String
            Get
                Return ResourceManager.GetString("DefaultCMVType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultCMVVersion() As String
            Get
                Return ResourceManager.GetString("DefaultCMVVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultCMVWindow() As String
            Get
                Return ResourceManager.GetString("DefaultCMVWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultICParams() As String
            Get
                Return ResourceManager.GetString("DefaultICParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultICPath() As String
            Get
                Return ResourceManager.GetString("DefaultICPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultICType() As String
            Get
                Return ResourceManager.GetString("DefaultICType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultICVersion() As String
            Get
                Return ResourceManager.GetString("DefaultICVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultICWindow() As String
            Get
                Return ResourceManager.GetString("DefaultICWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultIVParams() As String
            Get
                Return ResourceManager.GetString("DefaultIVParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultIVPath() As String
            Get
                Return ResourceManager.GetString("DefaultIVPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultIVType() As String
            Get
                Return ResourceManager.GetString("DefaultIVType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultIVVersion() As String
            Get
                Return ResourceManager.GetString("DefaultIVVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultIVWindow() As String
            Get
                Return ResourceManager.GetString("DefaultIVWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultPOVParams() As String
            Get
                Return ResourceManager.GetString("DefaultPOVParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultPOVPath() As String
            Get
                Return ResourceManager.GetString("DefaultPOVPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultPOVType() As String
            Get
                Return ResourceManager.GetString("DefaultPOVType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultPOVVersion() As String
            Get
                Return ResourceManager.GetString("DefaultPOVVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultPOVWindow() As String
            Get
                Return ResourceManager.GetString("DefaultPOVWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSOVParams() As String
            Get
                Return ResourceManager.GetString("DefaultSOVParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSOVPath() As String
            Get
                Return ResourceManager.GetString("DefaultSOVPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSOVType() As String
            Get
                Return ResourceManager.GetString("DefaultSOVType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSOVVersion() As String
            Get
                Return ResourceManager.GetString("DefaultSOVVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSOVWindow() As String
            Get
                Return ResourceManager.GetString("DefaultSOVWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSRVParams() As String
            Get
                Return ResourceManager.GetString("DefaultSRVParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSRVPath() As String
            Get
                Return ResourceManager.GetString("DefaultSRVPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSRVType() As String
            Get
                Return ResourceManager.GetString("DefaultSRVType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSRVVersion() As String
            Get
                Return ResourceManager.GetString("DefaultSRVVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultSRVWindow() As String
            Get
                Return ResourceManager.GetString("DefaultSRVWindow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultVLUParams() As String
            Get
                Return ResourceManager.GetString("DefaultVLUParams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultVLUPath() As String
            Get
                Return ResourceManager.GetString("DefaultVLUPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultVLUType() As String
            Get
                Return ResourceManager.GetString("DefaultVLUType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultVLUVersion() As String
            Get
                Return ResourceManager.GetString("DefaultVLUVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DefaultVLUWindow() As String
            Get
                Return ResourceManager.GetString("DefaultVLUWindow", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExpandButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExpandButton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExpandButtonSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExpandButtonSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExpandDownButtonSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExpandDownButtonSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property globe() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("globe", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ICID() As String
            Get
                Return ResourceManager.GetString("ICID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ICLab() As String
            Get
                Return ResourceManager.GetString("ICLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ICName() As String
            Get
                Return ResourceManager.GetString("ICName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IVID() As String
            Get
                Return ResourceManager.GetString("IVID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IVLab() As String
            Get
                Return ResourceManager.GetString("IVLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IVName() As String
            Get
                Return ResourceManager.GetString("IVName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OK16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OK16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("openHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property otheroptions() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("otheroptions", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property POV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("POV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property POVID() As String
            Get
                Return ResourceManager.GetString("POVID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property POVLab() As String
            Get
                Return ResourceManager.GetString("POVLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property POVName() As String
            Get
                Return ResourceManager.GetString("POVName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SOV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SOV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SOVID() As String
            Get
                Return ResourceManager.GetString("SOVID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SOVLab() As String
            Get
                Return ResourceManager.GetString("SOVLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SOVName() As String
            Get
                Return ResourceManager.GetString("SOVName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SRV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SRVID() As String
            Get
                Return ResourceManager.GetString("SRVID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SRVLab() As String
            Get
                Return ResourceManager.GetString("SRVLab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SRVName() As String
            Get
                Return ResourceManager.GetString("SRVName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property subhs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subhs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TRFFC14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TRFFC14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VLUID() As String
            Get
                Return ResourceManager.GetString("VLUID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VLULab() As String
            Get
                Return ResourceManager.GetString("VLULab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VLUName() As String
            Get
                Return ResourceManager.GetString("VLUName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Web() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Web", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

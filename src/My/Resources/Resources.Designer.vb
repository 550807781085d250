Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CymeLin.Resources", GetType(Resources).Assembly)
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
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property _199() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_199", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ADx5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ADx5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA_16_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA_16_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA520208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA520208", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA520212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA520212", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA520216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA520216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA530216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA530216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA530220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA530220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AEA530224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AEA530224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AFP10000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AFP10000", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI1010x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI1010x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10410() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10410", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10500() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10500", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10610() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10610", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10700() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10700", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10800() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10800", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10901() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10901", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10902() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10902", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10903() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10903", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI10904() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI10904", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11000", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11200", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11300() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11300", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11400() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11400", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI114001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI114001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AMI11603() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AMI11603", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110206", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA110208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA110208", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA120210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA120210", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA120212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA120212", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA120214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA120214", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA120216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA120216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA130218() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA130218", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA130220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA130220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA130222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA130222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASA130224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA130224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASD51010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASD51010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51040() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51040", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51060() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51060", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51080() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51080", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51120", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51140() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51140", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASE51160() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASE51160", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600106", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600112", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600214", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600218() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600218", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASU600224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASU600224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ASX_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASX_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110206", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA110208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA110208", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA120210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA120210", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA120212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA120212", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA120214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA120214", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA120216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA120216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA130218() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA130218", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA130220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA130220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA130222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA130222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVA130224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVA130224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVD14010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVD14010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVD14020() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVD14020", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVD14030() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVD14030", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVD54010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVD54010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14040() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14040", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14060() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14060", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14080() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14080", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14120", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14140() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14140", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE14160() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE14160", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE54040() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE54040", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE54060() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE54060", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE54080() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE54080", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE54100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE54100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVE54120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVE54120", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600106", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600112", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600214", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600218() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600218", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AVU600224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AVU600224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai1000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai1000", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai1100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai1100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai1200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai1200", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai2000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai2000", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai2100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai2100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cai2200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cai2200", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263040() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263040", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dcs263111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dcs263111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DIP1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DIP1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DIP2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DIP2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DIP3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DIP3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DIP4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DIP4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FBA4100_UP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FBA4100_UP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fvm1000_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fvm1000_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to ( Symbol).
        '''</summary>
        Friend ReadOnly Property icon_elvinix() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_elvinix", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property icon_belsavex() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_belsavex", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Infobox_BELSAVEX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Infobox_BELSAVEX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Infobox_BELSAVEX_EN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Infobox_BELSAVEX_EN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Audio_EV1_1T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Audio_EV1_1T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Audio_EV1_2T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Audio_EV1_2T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Audio_EV1_3T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Audio_EV1_3T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Video_EV1_1T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Video_EV1_1T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Video_EV1_2T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Video_EV1_2T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iris_Video_EV1_3T_1a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iris_Video_EV1_3T_1a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ish7010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ish7010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW5010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW5010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW5020() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW5020", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW5031() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW5031", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW6010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW6010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW6031() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW6031", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW7010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW7010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW7020_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW7020_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW7020_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW7020_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW7030_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW7030_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ISW7030_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISW7030_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVH3222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVH3222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ivh7510() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ivh7510", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW5110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW5110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW5110_ohne_OBDAVIO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW5110_ohne_OBDAVIO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW6511() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW6511", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ivw7510() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ivw7510", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW7510_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW7510_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW7510_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW7510_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW7520_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW7520_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IVW7520_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVW7520_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Jung_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Jung_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Klingeltastermodul1T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Klingeltastermodul1T", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Klingeltastermodul3T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Klingeltastermodul3T", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Klingeltastermodul4T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Klingeltastermodul4T", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MondSymbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MondSymbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PAK08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDS01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDS01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDS01_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDS01_A", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDS02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDS02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDS03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDS03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDT04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDT04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDT05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDT05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PES20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PES20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_01T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_01T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_01T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_01T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_02T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_02T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_02T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_02T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_03T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_03T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_03T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_03T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_04T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_04T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_04T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_04T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_06T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_06T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_06T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_06T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_08T_1_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_08T_1_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_08T_2_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_08T_2_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_08T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_08T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_08T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_08T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_10T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_10T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_10T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_10T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_12T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_12T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_12T_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_12T_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_12T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_12T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_14T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_14T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_14T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_14T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_16T_1__Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_16T_1__Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_16T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_16T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_16T_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_16T_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_16T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_16T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_18T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_18T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_18T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_18T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_20T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_20T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_20T_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_20T_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_20T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_20T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_22T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_22T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_22T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_22T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_24T_Audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_24T_Audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_24T_Erweiterung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_24T_Erweiterung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PESPRO_24T_Video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PESPRO_24T_Video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET26", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PET28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PET28", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sms_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sonne14x14Pxl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sonne14x14Pxl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SonnenSymbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SonnenSymbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sprechen_hba30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprechen_hba30", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sprechenmodul2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprechenmodul2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_Configo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_Configo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_Configo_Beta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_Configo_Beta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_koch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_koch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_elvinix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_elvinix", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_renvivik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_renvivik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_BELSAVEX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_BELSAVEX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_BELSAVEX_Beta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_BELSAVEX_Beta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startbild_BELSAVEX_GB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Startbild_BELSAVEX_GB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OBDAVIO_Symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OBDAVIO_Symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Türöffner_hba30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Türöffner_hba30", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Türruf_hba30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Türruf_hba30", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VPAK01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VPAK01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VPAK02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VPAK02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VPAK03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VPAK03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VTC60() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTC60", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

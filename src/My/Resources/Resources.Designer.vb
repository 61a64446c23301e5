Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("QUAVOLIO.Resources", GetType(Resources).Assembly)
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
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AUTOPATCHER_DEBUG() As String
            Get
                Return ResourceManager.GetString("AUTOPATCHER_DEBUG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AUTOPATCHER_RELEASE() As String
            Get
                Return ResourceManager.GetString("AUTOPATCHER_RELEASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bookmark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property colorize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("colorize", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property colorize1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("colorize1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cross", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ENG0001() As String
            Get
                Return ResourceManager.GetString("ENG0001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0002() As String
            Get
                Return ResourceManager.GetString("ENG0002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0003() As String
            Get
                Return ResourceManager.GetString("ENG0003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0004() As String
            Get
                Return ResourceManager.GetString("ENG0004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0005() As String
            Get
                Return ResourceManager.GetString("ENG0005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0006() As String
            Get
                Return ResourceManager.GetString("ENG0006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0007() As String
            Get
                Return ResourceManager.GetString("ENG0007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0008() As String
            Get
                Return ResourceManager.GetString("ENG0008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0009() As String
            Get
                Return ResourceManager.GetString("ENG0009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0010() As String
            Get
                Return ResourceManager.GetString("ENG0010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0011() As String
            Get
                Return ResourceManager.GetString("ENG0011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0012() As String
            Get
                Return ResourceManager.GetString("ENG0012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0013() As String
            Get
                Return ResourceManager.GetString("ENG0013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0014() As String
            Get
                Return ResourceManager.GetString("ENG0014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0015() As String
            Get
                Return ResourceManager.GetString("ENG0015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0016() As String
            Get
                Return ResourceManager.GetString("ENG0016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0017() As String
            Get
                Return ResourceManager.GetString("ENG0017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0018() As String
            Get
                Return ResourceManager.GetString("ENG0018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0019() As String
            Get
                Return ResourceManager.GetString("ENG0019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0020() As String
            Get
                Return ResourceManager.GetString("ENG0020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0021() As String
            Get
                Return ResourceManager.GetString("ENG0021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0022() As String
            Get
                Return ResourceManager.GetString("ENG0022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0023() As String
            Get
                Return ResourceManager.GetString("ENG0023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0024() As String
            Get
                Return ResourceManager.GetString("ENG0024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0025() As String
            Get
                Return ResourceManager.GetString("ENG0025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0026() As String
            Get
                Return ResourceManager.GetString("ENG0026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0027() As String
            Get
                Return ResourceManager.GetString("ENG0027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0028() As String
            Get
                Return ResourceManager.GetString("ENG0028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0029() As String
            Get
                Return ResourceManager.GetString("ENG0029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0030() As String
            Get
                Return ResourceManager.GetString("ENG0030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0031() As String
            Get
                Return ResourceManager.GetString("ENG0031", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0032() As String
            Get
                Return ResourceManager.GetString("ENG0032", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0033() As String
            Get
                Return ResourceManager.GetString("ENG0033", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0034() As String
            Get
                Return ResourceManager.GetString("ENG0034", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0035() As String
            Get
                Return ResourceManager.GetString("ENG0035", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0036() As String
            Get
                Return ResourceManager.GetString("ENG0036", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0037() As String
            Get
                Return ResourceManager.GetString("ENG0037", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0038() As String
            Get
                Return ResourceManager.GetString("ENG0038", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0039() As String
            Get
                Return ResourceManager.GetString("ENG0039", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0040() As String
            Get
                Return ResourceManager.GetString("ENG0040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0041() As String
            Get
                Return ResourceManager.GetString("ENG0041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0042() As String
            Get
                Return ResourceManager.GetString("ENG0042", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0043() As String
            Get
                Return ResourceManager.GetString("ENG0043", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0044() As String
            Get
                Return ResourceManager.GetString("ENG0044", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0045() As String
            Get
                Return ResourceManager.GetString("ENG0045", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0046() As String
            Get
                Return ResourceManager.GetString("ENG0046", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0047() As String
            Get
                Return ResourceManager.GetString("ENG0047", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0048() As String
            Get
                Return ResourceManager.GetString("ENG0048", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0049() As String
            Get
                Return ResourceManager.GetString("ENG0049", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0050() As String
            Get
                Return ResourceManager.GetString("ENG0050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0051() As String
            Get
                Return ResourceManager.GetString("ENG0051", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0052() As String
            Get
                Return ResourceManager.GetString("ENG0052", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0053() As String
            Get
                Return ResourceManager.GetString("ENG0053", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0054() As String
            Get
                Return ResourceManager.GetString("ENG0054", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0055() As String
            Get
                Return ResourceManager.GetString("ENG0055", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0056() As String
            Get
                Return ResourceManager.GetString("ENG0056", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0057() As String
            Get
                Return ResourceManager.GetString("ENG0057", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0058() As String
            Get
                Return ResourceManager.GetString("ENG0058", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0059() As String
            Get
                Return ResourceManager.GetString("ENG0059", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0060() As String
            Get
                Return ResourceManager.GetString("ENG0060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0061() As String
            Get
                Return ResourceManager.GetString("ENG0061", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0062() As String
            Get
                Return ResourceManager.GetString("ENG0062", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0063() As String
            Get
                Return ResourceManager.GetString("ENG0063", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0064() As String
            Get
                Return ResourceManager.GetString("ENG0064", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0065() As String
            Get
                Return ResourceManager.GetString("ENG0065", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0066() As String
            Get
                Return ResourceManager.GetString("ENG0066", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0067() As String
            Get
                Return ResourceManager.GetString("ENG0067", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0068() As String
            Get
                Return ResourceManager.GetString("ENG0068", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0069() As String
            Get
                Return ResourceManager.GetString("ENG0069", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0070() As String
            Get
                Return ResourceManager.GetString("ENG0070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0071() As String
            Get
                Return ResourceManager.GetString("ENG0071", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0072() As String
            Get
                Return ResourceManager.GetString("ENG0072", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0073() As String
            Get
                Return ResourceManager.GetString("ENG0073", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0074() As String
            Get
                Return ResourceManager.GetString("ENG0074", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0075() As String
            Get
                Return ResourceManager.GetString("ENG0075", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0076() As String
            Get
                Return ResourceManager.GetString("ENG0076", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0077() As String
            Get
                Return ResourceManager.GetString("ENG0077", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0078() As String
            Get
                Return ResourceManager.GetString("ENG0078", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0079() As String
            Get
                Return ResourceManager.GetString("ENG0079", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0080() As String
            Get
                Return ResourceManager.GetString("ENG0080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0081() As String
            Get
                Return ResourceManager.GetString("ENG0081", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0082() As String
            Get
                Return ResourceManager.GetString("ENG0082", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0083() As String
            Get
                Return ResourceManager.GetString("ENG0083", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0084() As String
            Get
                Return ResourceManager.GetString("ENG0084", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0085() As String
            Get
                Return ResourceManager.GetString("ENG0085", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0086() As String
            Get
                Return ResourceManager.GetString("ENG0086", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0087() As String
            Get
                Return ResourceManager.GetString("ENG0087", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0088() As String
            Get
                Return ResourceManager.GetString("ENG0088", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0089() As String
            Get
                Return ResourceManager.GetString("ENG0089", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0090() As String
            Get
                Return ResourceManager.GetString("ENG0090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0091() As String
            Get
                Return ResourceManager.GetString("ENG0091", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0092() As String
            Get
                Return ResourceManager.GetString("ENG0092", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0093() As String
            Get
                Return ResourceManager.GetString("ENG0093", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0094() As String
            Get
                Return ResourceManager.GetString("ENG0094", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0095() As String
            Get
                Return ResourceManager.GetString("ENG0095", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0096() As String
            Get
                Return ResourceManager.GetString("ENG0096", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0097() As String
            Get
                Return ResourceManager.GetString("ENG0097", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0098() As String
            Get
                Return ResourceManager.GetString("ENG0098", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0099() As String
            Get
                Return ResourceManager.GetString("ENG0099", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0100() As String
            Get
                Return ResourceManager.GetString("ENG0100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0101() As String
            Get
                Return ResourceManager.GetString("ENG0101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0102() As String
            Get
                Return ResourceManager.GetString("ENG0102", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0103() As String
            Get
                Return ResourceManager.GetString("ENG0103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0104() As String
            Get
                Return ResourceManager.GetString("ENG0104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0105() As String
            Get
                Return ResourceManager.GetString("ENG0105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0106() As String
            Get
                Return ResourceManager.GetString("ENG0106", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0107() As String
            Get
                Return ResourceManager.GetString("ENG0107", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0108() As String
            Get
                Return ResourceManager.GetString("ENG0108", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0109() As String
            Get
                Return ResourceManager.GetString("ENG0109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0110() As String
            Get
                Return ResourceManager.GetString("ENG0110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0111() As String
            Get
                Return ResourceManager.GetString("ENG0111", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0112() As String
            Get
                Return ResourceManager.GetString("ENG0112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0113() As String
            Get
                Return ResourceManager.GetString("ENG0113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0114() As String
            Get
                Return ResourceManager.GetString("ENG0114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0115() As String
            Get
                Return ResourceManager.GetString("ENG0115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0116() As String
            Get
                Return ResourceManager.GetString("ENG0116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0117() As String
            Get
                Return ResourceManager.GetString("ENG0117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0118() As String
            Get
                Return ResourceManager.GetString("ENG0118", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0119() As String
            Get
                Return ResourceManager.GetString("ENG0119", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0120() As String
            Get
                Return ResourceManager.GetString("ENG0120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0122() As String
            Get
                Return ResourceManager.GetString("ENG0122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0123() As String
            Get
                Return ResourceManager.GetString("ENG0123", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0124() As String
            Get
                Return ResourceManager.GetString("ENG0124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0125() As String
            Get
                Return ResourceManager.GetString("ENG0125", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0126() As String
            Get
                Return ResourceManager.GetString("ENG0126", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0127() As String
            Get
                Return ResourceManager.GetString("ENG0127", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0128() As String
            Get
                Return ResourceManager.GetString("ENG0128", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0129() As String
            Get
                Return ResourceManager.GetString("ENG0129", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0130() As String
            Get
                Return ResourceManager.GetString("ENG0130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0131() As String
            Get
                Return ResourceManager.GetString("ENG0131", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0132() As String
            Get
                Return ResourceManager.GetString("ENG0132", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0133() As String
            Get
                Return ResourceManager.GetString("ENG0133", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0134() As String
            Get
                Return ResourceManager.GetString("ENG0134", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0135() As String
            Get
                Return ResourceManager.GetString("ENG0135", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0136() As String
            Get
                Return ResourceManager.GetString("ENG0136", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0137() As String
            Get
                Return ResourceManager.GetString("ENG0137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0138() As String
            Get
                Return ResourceManager.GetString("ENG0138", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0139() As String
            Get
                Return ResourceManager.GetString("ENG0139", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0140() As String
            Get
                Return ResourceManager.GetString("ENG0140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0141() As String
            Get
                Return ResourceManager.GetString("ENG0141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0142() As String
            Get
                Return ResourceManager.GetString("ENG0142", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0143() As String
            Get
                Return ResourceManager.GetString("ENG0143", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0144() As String
            Get
                Return ResourceManager.GetString("ENG0144", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0145() As String
            Get
                Return ResourceManager.GetString("ENG0145", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0146() As String
            Get
                Return ResourceManager.GetString("ENG0146", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0147() As String
            Get
                Return ResourceManager.GetString("ENG0147", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0148() As String
            Get
                Return ResourceManager.GetString("ENG0148", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0149() As String
            Get
                Return ResourceManager.GetString("ENG0149", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0150() As String
            Get
                Return ResourceManager.GetString("ENG0150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0151() As String
            Get
                Return ResourceManager.GetString("ENG0151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0152() As String
            Get
                Return ResourceManager.GetString("ENG0152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0153() As String
            Get
                Return ResourceManager.GetString("ENG0153", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0154() As String
            Get
                Return ResourceManager.GetString("ENG0154", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0155() As String
            Get
                Return ResourceManager.GetString("ENG0155", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0156() As String
            Get
                Return ResourceManager.GetString("ENG0156", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0157() As String
            Get
                Return ResourceManager.GetString("ENG0157", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0158() As String
            Get
                Return ResourceManager.GetString("ENG0158", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0159() As String
            Get
                Return ResourceManager.GetString("ENG0159", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0160() As String
            Get
                Return ResourceManager.GetString("ENG0160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0161() As String
            Get
                Return ResourceManager.GetString("ENG0161", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0162() As String
            Get
                Return ResourceManager.GetString("ENG0162", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0163() As String
            Get
                Return ResourceManager.GetString("ENG0163", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0164() As String
            Get
                Return ResourceManager.GetString("ENG0164", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0165() As String
            Get
                Return ResourceManager.GetString("ENG0165", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0166() As String
            Get
                Return ResourceManager.GetString("ENG0166", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0167() As String
            Get
                Return ResourceManager.GetString("ENG0167", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0168() As String
            Get
                Return ResourceManager.GetString("ENG0168", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0169() As String
            Get
                Return ResourceManager.GetString("ENG0169", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0170() As String
            Get
                Return ResourceManager.GetString("ENG0170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0171() As String
            Get
                Return ResourceManager.GetString("ENG0171", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0172() As String
            Get
                Return ResourceManager.GetString("ENG0172", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0173() As String
            Get
                Return ResourceManager.GetString("ENG0173", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0174() As String
            Get
                Return ResourceManager.GetString("ENG0174", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0175() As String
            Get
                Return ResourceManager.GetString("ENG0175", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0176() As String
            Get
                Return ResourceManager.GetString("ENG0176", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0177() As String
            Get
                Return ResourceManager.GetString("ENG0177", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0178() As String
            Get
                Return ResourceManager.GetString("ENG0178", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0179() As String
            Get
                Return ResourceManager.GetString("ENG0179", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0180() As String
            Get
                Return ResourceManager.GetString("ENG0180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0181() As String
            Get
                Return ResourceManager.GetString("ENG0181", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0182() As String
            Get
                Return ResourceManager.GetString("ENG0182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0183() As String
            Get
                Return ResourceManager.GetString("ENG0183", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0184() As String
            Get
                Return ResourceManager.GetString("ENG0184", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0185() As String
            Get
                Return ResourceManager.GetString("ENG0185", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0186() As String
            Get
                Return ResourceManager.GetString("ENG0186", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0187() As String
            Get
                Return ResourceManager.GetString("ENG0187", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0188() As String
            Get
                Return ResourceManager.GetString("ENG0188", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0189() As String
            Get
                Return ResourceManager.GetString("ENG0189", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0190() As String
            Get
                Return ResourceManager.GetString("ENG0190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0191() As String
            Get
                Return ResourceManager.GetString("ENG0191", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0192() As String
            Get
                Return ResourceManager.GetString("ENG0192", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0193() As String
            Get
                Return ResourceManager.GetString("ENG0193", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0194() As String
            Get
                Return ResourceManager.GetString("ENG0194", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0195() As String
            Get
                Return ResourceManager.GetString("ENG0195", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0196() As String
            Get
                Return ResourceManager.GetString("ENG0196", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0197() As String
            Get
                Return ResourceManager.GetString("ENG0197", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0198() As String
            Get
                Return ResourceManager.GetString("ENG0198", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0199() As String
            Get
                Return ResourceManager.GetString("ENG0199", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0200() As String
            Get
                Return ResourceManager.GetString("ENG0200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0201() As String
            Get
                Return ResourceManager.GetString("ENG0201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0202() As String
            Get
                Return ResourceManager.GetString("ENG0202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0203() As String
            Get
                Return ResourceManager.GetString("ENG0203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0204() As String
            Get
                Return ResourceManager.GetString("ENG0204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0205() As String
            Get
                Return ResourceManager.GetString("ENG0205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0206() As String
            Get
                Return ResourceManager.GetString("ENG0206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0207() As String
            Get
                Return ResourceManager.GetString("ENG0207", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0208() As String
            Get
                Return ResourceManager.GetString("ENG0208", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0209() As String
            Get
                Return ResourceManager.GetString("ENG0209", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0210() As String
            Get
                Return ResourceManager.GetString("ENG0210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0211() As String
            Get
                Return ResourceManager.GetString("ENG0211", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0212() As String
            Get
                Return ResourceManager.GetString("ENG0212", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0213() As String
            Get
                Return ResourceManager.GetString("ENG0213", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0214() As String
            Get
                Return ResourceManager.GetString("ENG0214", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0215() As String
            Get
                Return ResourceManager.GetString("ENG0215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0216() As String
            Get
                Return ResourceManager.GetString("ENG0216", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0217() As String
            Get
                Return ResourceManager.GetString("ENG0217", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0218() As String
            Get
                Return ResourceManager.GetString("ENG0218", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0219() As String
            Get
                Return ResourceManager.GetString("ENG0219", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0220() As String
            Get
                Return ResourceManager.GetString("ENG0220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0221() As String
            Get
                Return ResourceManager.GetString("ENG0221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0222() As String
            Get
                Return ResourceManager.GetString("ENG0222", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0223() As String
            Get
                Return ResourceManager.GetString("ENG0223", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0224() As String
            Get
                Return ResourceManager.GetString("ENG0224", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0225() As String
            Get
                Return ResourceManager.GetString("ENG0225", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0226() As String
            Get
                Return ResourceManager.GetString("ENG0226", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0227() As String
            Get
                Return ResourceManager.GetString("ENG0227", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENG0228() As String
            Get
                Return ResourceManager.GetString("ENG0228", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property english_flag() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("english_flag", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property epik() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("epik", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property history() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("history", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property history1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("history1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ITA0001() As String
            Get
                Return ResourceManager.GetString("ITA0001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0002() As String
            Get
                Return ResourceManager.GetString("ITA0002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0003() As String
            Get
                Return ResourceManager.GetString("ITA0003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0004() As String
            Get
                Return ResourceManager.GetString("ITA0004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0005() As String
            Get
                Return ResourceManager.GetString("ITA0005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0006() As String
            Get
                Return ResourceManager.GetString("ITA0006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0007() As String
            Get
                Return ResourceManager.GetString("ITA0007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0008() As String
            Get
                Return ResourceManager.GetString("ITA0008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0009() As String
            Get
                Return ResourceManager.GetString("ITA0009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0010() As String
            Get
                Return ResourceManager.GetString("ITA0010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0011() As String
            Get
                Return ResourceManager.GetString("ITA0011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0012() As String
            Get
                Return ResourceManager.GetString("ITA0012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0013() As String
            Get
                Return ResourceManager.GetString("ITA0013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0014() As String
            Get
                Return ResourceManager.GetString("ITA0014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0015() As String
            Get
                Return ResourceManager.GetString("ITA0015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0016() As String
            Get
                Return ResourceManager.GetString("ITA0016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0017() As String
            Get
                Return ResourceManager.GetString("ITA0017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0018() As String
            Get
                Return ResourceManager.GetString("ITA0018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0019() As String
            Get
                Return ResourceManager.GetString("ITA0019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0020() As String
            Get
                Return ResourceManager.GetString("ITA0020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0021() As String
            Get
                Return ResourceManager.GetString("ITA0021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0022() As String
            Get
                Return ResourceManager.GetString("ITA0022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0023() As String
            Get
                Return ResourceManager.GetString("ITA0023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0024() As String
            Get
                Return ResourceManager.GetString("ITA0024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0025() As String
            Get
                Return ResourceManager.GetString("ITA0025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0026() As String
            Get
                Return ResourceManager.GetString("ITA0026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0027() As String
            Get
                Return ResourceManager.GetString("ITA0027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0028() As String
            Get
                Return ResourceManager.GetString("ITA0028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0029() As String
            Get
                Return ResourceManager.GetString("ITA0029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0030() As String
            Get
                Return ResourceManager.GetString("ITA0030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0031() As String
            Get
                Return ResourceManager.GetString("ITA0031", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0032() As String
            Get
                Return ResourceManager.GetString("ITA0032", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0033() As String
            Get
                Return ResourceManager.GetString("ITA0033", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0034() As String
            Get
                Return ResourceManager.GetString("ITA0034", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0035() As String
            Get
                Return ResourceManager.GetString("ITA0035", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0036() As String
            Get
                Return ResourceManager.GetString("ITA0036", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0037() As String
            Get
                Return ResourceManager.GetString("ITA0037", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0038() As String
            Get
                Return ResourceManager.GetString("ITA0038", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0039() As String
            Get
                Return ResourceManager.GetString("ITA0039", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0040() As String
            Get
                Return ResourceManager.GetString("ITA0040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0041() As String
            Get
                Return ResourceManager.GetString("ITA0041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0042() As String
            Get
                Return ResourceManager.GetString("ITA0042", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0043() As String
            Get
                Return ResourceManager.GetString("ITA0043", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0044() As String
            Get
                Return ResourceManager.GetString("ITA0044", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0045() As String
            Get
                Return ResourceManager.GetString("ITA0045", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0046() As String
            Get
                Return ResourceManager.GetString("ITA0046", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0047() As String
            Get
                Return ResourceManager.GetString("ITA0047", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0048() As String
            Get
                Return ResourceManager.GetString("ITA0048", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0049() As String
            Get
                Return ResourceManager.GetString("ITA0049", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0050() As String
            Get
                Return ResourceManager.GetString("ITA0050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0051() As String
            Get
                Return ResourceManager.GetString("ITA0051", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0052() As String
            Get
                Return ResourceManager.GetString("ITA0052", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0053() As String
            Get
                Return ResourceManager.GetString("ITA0053", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0054() As String
            Get
                Return ResourceManager.GetString("ITA0054", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0055() As String
            Get
                Return ResourceManager.GetString("ITA0055", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0056() As String
            Get
                Return ResourceManager.GetString("ITA0056", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0057() As String
            Get
                Return ResourceManager.GetString("ITA0057", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0058() As String
            Get
                Return ResourceManager.GetString("ITA0058", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0059() As String
            Get
                Return ResourceManager.GetString("ITA0059", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0060() As String
            Get
                Return ResourceManager.GetString("ITA0060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0061() As String
            Get
                Return ResourceManager.GetString("ITA0061", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0062() As String
            Get
                Return ResourceManager.GetString("ITA0062", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0063() As String
            Get
                Return ResourceManager.GetString("ITA0063", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0064() As String
            Get
                Return ResourceManager.GetString("ITA0064", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0065() As String
            Get
                Return ResourceManager.GetString("ITA0065", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0066() As String
            Get
                Return ResourceManager.GetString("ITA0066", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0067() As String
            Get
                Return ResourceManager.GetString("ITA0067", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0068() As String
            Get
                Return ResourceManager.GetString("ITA0068", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0069() As String
            Get
                Return ResourceManager.GetString("ITA0069", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0070() As String
            Get
                Return ResourceManager.GetString("ITA0070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0071() As String
            Get
                Return ResourceManager.GetString("ITA0071", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0072() As String
            Get
                Return ResourceManager.GetString("ITA0072", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0073() As String
            Get
                Return ResourceManager.GetString("ITA0073", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0074() As String
            Get
                Return ResourceManager.GetString("ITA0074", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0075() As String
            Get
                Return ResourceManager.GetString("ITA0075", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0076() As String
            Get
                Return ResourceManager.GetString("ITA0076", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0077() As String
            Get
                Return ResourceManager.GetString("ITA0077", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0078() As String
            Get
                Return ResourceManager.GetString("ITA0078", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0079() As String
            Get
                Return ResourceManager.GetString("ITA0079", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0080() As String
            Get
                Return ResourceManager.GetString("ITA0080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0081() As String
            Get
                Return ResourceManager.GetString("ITA0081", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0082() As String
            Get
                Return ResourceManager.GetString("ITA0082", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0083() As String
            Get
                Return ResourceManager.GetString("ITA0083", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0084() As String
            Get
                Return ResourceManager.GetString("ITA0084", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0085() As String
            Get
                Return ResourceManager.GetString("ITA0085", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0086() As String
            Get
                Return ResourceManager.GetString("ITA0086", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0087() As String
            Get
                Return ResourceManager.GetString("ITA0087", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0088() As String
            Get
                Return ResourceManager.GetString("ITA0088", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0089() As String
            Get
                Return ResourceManager.GetString("ITA0089", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0090() As String
            Get
                Return ResourceManager.GetString("ITA0090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0091() As String
            Get
                Return ResourceManager.GetString("ITA0091", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0092() As String
            Get
                Return ResourceManager.GetString("ITA0092", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0093() As String
            Get
                Return ResourceManager.GetString("ITA0093", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0094() As String
            Get
                Return ResourceManager.GetString("ITA0094", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0095() As String
            Get
                Return ResourceManager.GetString("ITA0095", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0096() As String
            Get
                Return ResourceManager.GetString("ITA0096", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0097() As String
            Get
                Return ResourceManager.GetString("ITA0097", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0098() As String
            Get
                Return ResourceManager.GetString("ITA0098", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0099() As String
            Get
                Return ResourceManager.GetString("ITA0099", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0100() As String
            Get
                Return ResourceManager.GetString("ITA0100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0101() As String
            Get
                Return ResourceManager.GetString("ITA0101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0102() As String
            Get
                Return ResourceManager.GetString("ITA0102", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0103() As String
            Get
                Return ResourceManager.GetString("ITA0103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0104() As String
            Get
                Return ResourceManager.GetString("ITA0104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0105() As String
            Get
                Return ResourceManager.GetString("ITA0105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0106() As String
            Get
                Return ResourceManager.GetString("ITA0106", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0107() As String
            Get
                Return ResourceManager.GetString("ITA0107", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0108() As String
            Get
                Return ResourceManager.GetString("ITA0108", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0109() As String
            Get
                Return ResourceManager.GetString("ITA0109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0110() As String
            Get
                Return ResourceManager.GetString("ITA0110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0111() As String
            Get
                Return ResourceManager.GetString("ITA0111", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0112() As String
            Get
                Return ResourceManager.GetString("ITA0112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0113() As String
            Get
                Return ResourceManager.GetString("ITA0113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0114() As String
            Get
                Return ResourceManager.GetString("ITA0114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0115() As String
            Get
                Return ResourceManager.GetString("ITA0115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0116() As String
            Get
                Return ResourceManager.GetString("ITA0116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0117() As String
            Get
                Return ResourceManager.GetString("ITA0117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0118() As String
            Get
                Return ResourceManager.GetString("ITA0118", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0119() As String
            Get
                Return ResourceManager.GetString("ITA0119", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0120() As String
            Get
                Return ResourceManager.GetString("ITA0120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0121() As String
            Get
                Return ResourceManager.GetString("ITA0121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0122() As String
            Get
                Return ResourceManager.GetString("ITA0122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0123() As String
            Get
                Return ResourceManager.GetString("ITA0123", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0124() As String
            Get
                Return ResourceManager.GetString("ITA0124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0125() As String
            Get
                Return ResourceManager.GetString("ITA0125", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0126() As String
            Get
                Return ResourceManager.GetString("ITA0126", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0127() As String
            Get
                Return ResourceManager.GetString("ITA0127", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0128() As String
            Get
                Return ResourceManager.GetString("ITA0128", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0129() As String
            Get
                Return ResourceManager.GetString("ITA0129", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0130() As String
            Get
                Return ResourceManager.GetString("ITA0130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0131() As String
            Get
                Return ResourceManager.GetString("ITA0131", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0132() As String
            Get
                Return ResourceManager.GetString("ITA0132", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0133() As String
            Get
                Return ResourceManager.GetString("ITA0133", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0134() As String
            Get
                Return ResourceManager.GetString("ITA0134", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0135() As String
            Get
                Return ResourceManager.GetString("ITA0135", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0136() As String
            Get
                Return ResourceManager.GetString("ITA0136", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0137() As String
            Get
                Return ResourceManager.GetString("ITA0137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0138() As String
            Get
                Return ResourceManager.GetString("ITA0138", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0139() As String
            Get
                Return ResourceManager.GetString("ITA0139", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0140() As String
            Get
                Return ResourceManager.GetString("ITA0140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0141() As String
            Get
                Return ResourceManager.GetString("ITA0141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0142() As String
            Get
                Return ResourceManager.GetString("ITA0142", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0143() As String
            Get
                Return ResourceManager.GetString("ITA0143", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0144() As String
            Get
                Return ResourceManager.GetString("ITA0144", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0145() As String
            Get
                Return ResourceManager.GetString("ITA0145", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0146() As String
            Get
                Return ResourceManager.GetString("ITA0146", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0147() As String
            Get
                Return ResourceManager.GetString("ITA0147", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0148() As String
            Get
                Return ResourceManager.GetString("ITA0148", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0149() As String
            Get
                Return ResourceManager.GetString("ITA0149", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0150() As String
            Get
                Return ResourceManager.GetString("ITA0150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0151() As String
            Get
                Return ResourceManager.GetString("ITA0151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0152() As String
            Get
                Return ResourceManager.GetString("ITA0152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0153() As String
            Get
                Return ResourceManager.GetString("ITA0153", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0154() As String
            Get
                Return ResourceManager.GetString("ITA0154", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0155() As String
            Get
                Return ResourceManager.GetString("ITA0155", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0156() As String
            Get
                Return ResourceManager.GetString("ITA0156", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0157() As String
            Get
                Return ResourceManager.GetString("ITA0157", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0158() As String
            Get
                Return ResourceManager.GetString("ITA0158", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0159() As String
            Get
                Return ResourceManager.GetString("ITA0159", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0160() As String
            Get
                Return ResourceManager.GetString("ITA0160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0161() As String
            Get
                Return ResourceManager.GetString("ITA0161", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0162() As String
            Get
                Return ResourceManager.GetString("ITA0162", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0163() As String
            Get
                Return ResourceManager.GetString("ITA0163", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0164() As String
            Get
                Return ResourceManager.GetString("ITA0164", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0165() As String
            Get
                Return ResourceManager.GetString("ITA0165", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0166() As String
            Get
                Return ResourceManager.GetString("ITA0166", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0167() As String
            Get
                Return ResourceManager.GetString("ITA0167", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0168() As String
            Get
                Return ResourceManager.GetString("ITA0168", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0169() As String
            Get
                Return ResourceManager.GetString("ITA0169", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0170() As String
            Get
                Return ResourceManager.GetString("ITA0170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0171() As String
            Get
                Return ResourceManager.GetString("ITA0171", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0172() As String
            Get
                Return ResourceManager.GetString("ITA0172", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0173() As String
            Get
                Return ResourceManager.GetString("ITA0173", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0174() As String
            Get
                Return ResourceManager.GetString("ITA0174", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0175() As String
            Get
                Return ResourceManager.GetString("ITA0175", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0176() As String
            Get
                Return ResourceManager.GetString("ITA0176", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0177() As String
            Get
                Return ResourceManager.GetString("ITA0177", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0178() As String
            Get
                Return ResourceManager.GetString("ITA0178", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0179() As String
            Get
                Return ResourceManager.GetString("ITA0179", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0180() As String
            Get
                Return ResourceManager.GetString("ITA0180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0181() As String
            Get
                Return ResourceManager.GetString("ITA0181", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0182() As String
            Get
                Return ResourceManager.GetString("ITA0182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0183() As String
            Get
                Return ResourceManager.GetString("ITA0183", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0184() As String
            Get
                Return ResourceManager.GetString("ITA0184", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0185() As String
            Get
                Return ResourceManager.GetString("ITA0185", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0186() As String
            Get
                Return ResourceManager.GetString("ITA0186", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0187() As String
            Get
                Return ResourceManager.GetString("ITA0187", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0188() As String
            Get
                Return ResourceManager.GetString("ITA0188", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0189() As String
            Get
                Return ResourceManager.GetString("ITA0189", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0190() As String
            Get
                Return ResourceManager.GetString("ITA0190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0191() As String
            Get
                Return ResourceManager.GetString("ITA0191", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0192() As String
            Get
                Return ResourceManager.GetString("ITA0192", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0193() As String
            Get
                Return ResourceManager.GetString("ITA0193", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0194() As String
            Get
                Return ResourceManager.GetString("ITA0194", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0195() As String
            Get
                Return ResourceManager.GetString("ITA0195", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0196() As String
            Get
                Return ResourceManager.GetString("ITA0196", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0197() As String
            Get
                Return ResourceManager.GetString("ITA0197", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0198() As String
            Get
                Return ResourceManager.GetString("ITA0198", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0199() As String
            Get
                Return ResourceManager.GetString("ITA0199", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0200() As String
            Get
                Return ResourceManager.GetString("ITA0200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0201() As String
            Get
                Return ResourceManager.GetString("ITA0201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0202() As String
            Get
                Return ResourceManager.GetString("ITA0202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0203() As String
            Get
                Return ResourceManager.GetString("ITA0203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0204() As String
            Get
                Return ResourceManager.GetString("ITA0204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0205() As String
            Get
                Return ResourceManager.GetString("ITA0205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0206() As String
            Get
                Return ResourceManager.GetString("ITA0206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0207() As String
            Get
                Return ResourceManager.GetString("ITA0207", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0208() As String
            Get
                Return ResourceManager.GetString("ITA0208", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0209() As String
            Get
                Return ResourceManager.GetString("ITA0209", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0210() As String
            Get
                Return ResourceManager.GetString("ITA0210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0211() As String
            Get
                Return ResourceManager.GetString("ITA0211", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0212() As String
            Get
                Return ResourceManager.GetString("ITA0212", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0213() As String
            Get
                Return ResourceManager.GetString("ITA0213", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0214() As String
            Get
                Return ResourceManager.GetString("ITA0214", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0215() As String
            Get
                Return ResourceManager.GetString("ITA0215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0216() As String
            Get
                Return ResourceManager.GetString("ITA0216", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0217() As String
            Get
                Return ResourceManager.GetString("ITA0217", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0218() As String
            Get
                Return ResourceManager.GetString("ITA0218", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0219() As String
            Get
                Return ResourceManager.GetString("ITA0219", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0220() As String
            Get
                Return ResourceManager.GetString("ITA0220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0221() As String
            Get
                Return ResourceManager.GetString("ITA0221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0222() As String
            Get
                Return ResourceManager.GetString("ITA0222", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0223() As String
            Get
                Return ResourceManager.GetString("ITA0223", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0224() As String
            Get
                Return ResourceManager.GetString("ITA0224", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0225() As String
            Get
                Return ResourceManager.GetString("ITA0225", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0226() As String
            Get
                Return ResourceManager.GetString("ITA0226", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0227() As String
            Get
                Return ResourceManager.GetString("ITA0227", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ITA0228() As String
            Get
                Return ResourceManager.GetString("ITA0228", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property italian_flag() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("italian_flag", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property klipper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("klipper", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property klipper_dock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("klipper_dock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property linexp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linexp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

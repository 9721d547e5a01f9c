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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CALTEZA.Resources", GetType(Resources).Assembly)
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
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_large_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_left", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_large_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BWgoal.
        '''</summary>
        Friend ReadOnly Property BWgoal() As String
            Get
                Return ResourceManager.GetString("BWgoal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to C2NF.
        '''</summary>
        Friend ReadOnly Property C2NF() As String
            Get
                Return ResourceManager.GetString("C2NF", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calculator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculator", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camera", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CiNF.
        '''</summary>
        Friend ReadOnly Property CiNF() As String
            Get
                Return ResourceManager.GetString("CiNF", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property compute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("compute", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CP.
        '''</summary>
        Friend ReadOnly Property CP() As String
            Get
                Return ResourceManager.GetString("CP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CpNF.
        '''</summary>
        Friend ReadOnly Property CpNF() As String
            Get
                Return ResourceManager.GetString("CpNF", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DEL0.
        '''</summary>
        Friend ReadOnly Property DEL0() As String
            Get
                Return ResourceManager.GetString("DEL0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DEL1.
        '''</summary>
        Friend ReadOnly Property DEL1() As String
            Get
                Return ResourceManager.GetString("DEL1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DEL2.
        '''</summary>
        Friend ReadOnly Property DEL2() As String
            Get
                Return ResourceManager.GetString("DEL2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DEL3.
        '''</summary>
        Friend ReadOnly Property DEL3() As String
            Get
                Return ResourceManager.GetString("DEL3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DEL4.
        '''</summary>
        Friend ReadOnly Property DEL4() As String
            Get
                Return ResourceManager.GetString("DEL4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DELmax.
        '''</summary>
        Friend ReadOnly Property DELmax() As String
            Get
                Return ResourceManager.GetString("DELmax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DELmin.
        '''</summary>
        Friend ReadOnly Property DELmin() As String
            Get
                Return ResourceManager.GetString("DELmin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property design() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("design", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EnAlerts.
        '''</summary>
        Friend ReadOnly Property EnAlerts() As String
            Get
                Return ResourceManager.GetString("EnAlerts", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to F0Lm.
        '''</summary>
        Friend ReadOnly Property F0Lm() As String
            Get
                Return ResourceManager.GetString("F0Lm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FcmosMax.
        '''</summary>
        Friend ReadOnly Property FcmosMax() As String
            Get
                Return ResourceManager.GetString("FcmosMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FILT_Lock.
        '''</summary>
        Friend ReadOnly Property FILT_Lock() As String
            Get
                Return ResourceManager.GetString("FILT_Lock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filters_background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filters_background", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filters_background_6950() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filters_background_6950", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FilterType.
        '''</summary>
        Friend ReadOnly Property FilterType() As String
            Get
                Return ResourceManager.GetString("FilterType", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FILTR.
        '''</summary>
        Friend ReadOnly Property FILTR() As String
            Get
                Return ResourceManager.GetString("FILTR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FILTV.
        '''</summary>
        Friend ReadOnly Property FILTV() As String
            Get
                Return ResourceManager.GetString("FILTV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FlvdsMax.
        '''</summary>
        Friend ReadOnly Property FlvdsMax() As String
            Get
                Return ResourceManager.GetString("FlvdsMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fout0.
        '''</summary>
        Friend ReadOnly Property Fout0() As String
            Get
                Return ResourceManager.GetString("Fout0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fout1.
        '''</summary>
        Friend ReadOnly Property Fout1() As String
            Get
                Return ResourceManager.GetString("Fout1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fout2.
        '''</summary>
        Friend ReadOnly Property Fout2() As String
            Get
                Return ResourceManager.GetString("Fout2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fout3.
        '''</summary>
        Friend ReadOnly Property Fout3() As String
            Get
                Return ResourceManager.GetString("Fout3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fout4.
        '''</summary>
        Friend ReadOnly Property Fout4() As String
            Get
                Return ResourceManager.GetString("Fout4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FpeclMax.
        '''</summary>
        Friend ReadOnly Property FpeclMax() As String
            Get
                Return ResourceManager.GetString("FpeclMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FpfdMax.
        '''</summary>
        Friend ReadOnly Property FpfdMax() As String
            Get
                Return ResourceManager.GetString("FpfdMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FpfdMin.
        '''</summary>
        Friend ReadOnly Property FpfdMin() As String
            Get
                Return ResourceManager.GetString("FpfdMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fref.
        '''</summary>
        Friend ReadOnly Property Fref() As String
            Get
                Return ResourceManager.GetString("Fref", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FrefMax.
        '''</summary>
        Friend ReadOnly Property FrefMax() As String
            Get
                Return ResourceManager.GetString("FrefMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FrefMin.
        '''</summary>
        Friend ReadOnly Property FrefMin() As String
            Get
                Return ResourceManager.GetString("FrefMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FrefSys.
        '''</summary>
        Friend ReadOnly Property FrefSys() As String
            Get
                Return ResourceManager.GetString("FrefSys", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fstep.
        '''</summary>
        Friend ReadOnly Property Fstep() As String
            Get
                Return ResourceManager.GetString("Fstep", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fvco.
        '''</summary>
        Friend ReadOnly Property Fvco() As String
            Get
                Return ResourceManager.GetString("Fvco", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fvco1f.
        '''</summary>
        Friend ReadOnly Property Fvco1f() As String
            Get
                Return ResourceManager.GetString("Fvco1f", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FvcoinMax.
        '''</summary>
        Friend ReadOnly Property FvcoinMax() As String
            Get
                Return ResourceManager.GetString("FvcoinMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FvcoinMin.
        '''</summary>
        Friend ReadOnly Property FvcoinMin() As String
            Get
                Return ResourceManager.GetString("FvcoinMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FvcoMax.
        '''</summary>
        Friend ReadOnly Property FvcoMax() As String
            Get
                Return ResourceManager.GetString("FvcoMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FvcoMin.
        '''</summary>
        Friend ReadOnly Property FvcoMin() As String
            Get
                Return ResourceManager.GetString("FvcoMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FvcoOffset.
        '''</summary>
        Friend ReadOnly Property FvcoOffset() As String
            Get
                Return ResourceManager.GetString("FvcoOffset", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property graph_trace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graph_trace", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphLogX.
        '''</summary>
        Friend ReadOnly Property GraphLogX() As String
            Get
                Return ResourceManager.GetString("GraphLogX", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphPoints.
        '''</summary>
        Friend ReadOnly Property GraphPoints() As String
            Get
                Return ResourceManager.GetString("GraphPoints", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphStart.
        '''</summary>
        Friend ReadOnly Property GraphStart() As String
            Get
                Return ResourceManager.GetString("GraphStart", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphStop.
        '''</summary>
        Friend ReadOnly Property GraphStop() As String
            Get
                Return ResourceManager.GetString("GraphStop", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphYAuto.
        '''</summary>
        Friend ReadOnly Property GraphYAuto() As String
            Get
                Return ResourceManager.GetString("GraphYAuto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphYDivisions.
        '''</summary>
        Friend ReadOnly Property GraphYDivisions() As String
            Get
                Return ResourceManager.GetString("GraphYDivisions", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphYMax.
        '''</summary>
        Friend ReadOnly Property GraphYMax() As String
            Get
                Return ResourceManager.GetString("GraphYMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GraphYMin.
        '''</summary>
        Friend ReadOnly Property GraphYMin() As String
            Get
                Return ResourceManager.GetString("GraphYMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("information", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to KvcoMax.
        '''</summary>
        Friend ReadOnly Property KvcoMax() As String
            Get
                Return ResourceManager.GetString("KvcoMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to KvcoMin.
        '''</summary>
        Friend ReadOnly Property KvcoMin() As String
            Get
                Return ResourceManager.GetString("KvcoMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L1_Lock.
        '''</summary>
        Friend ReadOnly Property L1_Lock() As String
            Get
                Return ResourceManager.GetString("L1_Lock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L1UH.
        '''</summary>
        Friend ReadOnly Property L1UH() As String
            Get
                Return ResourceManager.GetString("L1UH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property linear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LinearLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinearLogo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LKWIN.
        '''</summary>
        Friend ReadOnly Property LKWIN() As String
            Get
                Return ResourceManager.GetString("LKWIN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LKWIN_Lock.
        '''</summary>
        Friend ReadOnly Property LKWIN_Lock() As String
            Get
                Return ResourceManager.GetString("LKWIN_Lock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Lm.
        '''</summary>
        Friend ReadOnly Property Lm() As String
            Get
                Return ResourceManager.GetString("Lm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LmFloor.
        '''</summary>
        Friend ReadOnly Property LmFloor() As String
            Get
                Return ResourceManager.GetString("LmFloor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LmNorm1f.
        '''</summary>
        Friend ReadOnly Property LmNorm1f() As String
            Get
                Return ResourceManager.GetString("LmNorm1f", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LmNormIcpBase.
        '''</summary>
        Friend ReadOnly Property LmNormIcpBase() As String
            Get
                Return ResourceManager.GetString("LmNormIcpBase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LmNormIcpSlope.
        '''</summary>
        Friend ReadOnly Property LmNormIcpSlope() As String
            Get
                Return ResourceManager.GetString("LmNormIcpSlope", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LmNormIntBase.
        '''</summary>
        Friend ReadOnly Property LmNormIntBase() As String
            Get
                Return ResourceManager.GetString("LmNormIntBase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt1.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt1() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt2.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt2() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt3.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt3() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt4.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt4() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt2.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt2() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt3.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt3() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt4.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt4() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt1.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt1() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt2.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt2() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt3.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt3() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt4.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt4() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CALTEZA_diag_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CALTEZA_diag_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LVCMS.
        '''</summary>
        Friend ReadOnly Property LVCMS() As String
            Get
                Return ResourceManager.GetString("LVCMS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M0.
        '''</summary>
        Friend ReadOnly Property M0() As String
            Get
                Return ResourceManager.GetString("M0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M1.
        '''</summary>
        Friend ReadOnly Property M1() As String
            Get
                Return ResourceManager.GetString("M1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M2.
        '''</summary>
        Friend ReadOnly Property M2() As String
            Get
                Return ResourceManager.GetString("M2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M3.
        '''</summary>
        Friend ReadOnly Property M3() As String
            Get
                Return ResourceManager.GetString("M3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M4.
        '''</summary>
        Friend ReadOnly Property M4() As String
            Get
                Return ResourceManager.GetString("M4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MaxFilt.
        '''</summary>
        Friend ReadOnly Property MaxFilt() As String
            Get
                Return ResourceManager.GetString("MaxFilt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MCount.
        '''</summary>
        Friend ReadOnly Property MCount() As String
            Get
                Return ResourceManager.GetString("MCount", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mmax.
        '''</summary>
        Friend ReadOnly Property Mmax() As String
            Get
                Return ResourceManager.GetString("Mmax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mmin.
        '''</summary>
        Friend ReadOnly Property Mmin() As String
            Get
                Return ResourceManager.GetString("Mmin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to N.
        '''</summary>
        Friend ReadOnly Property N() As String
            Get
                Return ResourceManager.GetString("N", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to N_Lock.
        '''</summary>
        Friend ReadOnly Property N_Lock() As String
            Get
                Return ResourceManager.GetString("N_Lock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nmax.
        '''</summary>
        Friend ReadOnly Property Nmax() As String
            Get
                Return ResourceManager.GetString("Nmax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nmin.
        '''</summary>
        Friend ReadOnly Property Nmin() As String
            Get
                Return ResourceManager.GetString("Nmin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OutputSel.
        '''</summary>
        Friend ReadOnly Property OutputSel() As String
            Get
                Return ResourceManager.GetString("OutputSel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PART.
        '''</summary>
        Friend ReadOnly Property PART() As String
            Get
                Return ResourceManager.GetString("PART", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property picture() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picture", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to QP2Filt3.
        '''</summary>
        Friend ReadOnly Property QP2Filt3() As String
            Get
                Return ResourceManager.GetString("QP2Filt3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to QP2Filt4.
        '''</summary>
        Friend ReadOnly Property QP2Filt4() As String
            Get
                Return ResourceManager.GetString("QP2Filt4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R.
        '''</summary>
        Friend ReadOnly Property R() As String
            Get
                Return ResourceManager.GetString("R", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R_Lock.
        '''</summary>
        Friend ReadOnly Property R_Lock() As String
            Get
                Return ResourceManager.GetString("R_Lock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt2.
        '''</summary>
        Friend ReadOnly Property R1FactFilt2() As String
            Get
                Return ResourceManager.GetString("R1FactFilt2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt3.
        '''</summary>
        Friend ReadOnly Property R1FactFilt3() As String
            Get
                Return ResourceManager.GetString("R1FactFilt3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt4.
        '''</summary>
        Friend ReadOnly Property R1FactFilt4() As String
            Get
                Return ResourceManager.GetString("R1FactFilt4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to R1Ohms.
        '''</summary>
        Friend ReadOnly Property R1Ohms() As String
            Get
                Return ResourceManager.GetString("R1Ohms", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property read_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("read_chip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RecBW.
        '''</summary>
        Friend ReadOnly Property RecBW() As String
            Get
                Return ResourceManager.GetString("RecBW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ref1F.
        '''</summary>
        Friend ReadOnly Property Ref1F() As String
            Get
                Return ResourceManager.GetString("Ref1F", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RefFOff.
        '''</summary>
        Friend ReadOnly Property RefFOff() As String
            Get
                Return ResourceManager.GetString("RefFOff", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RefLM.
        '''</summary>
        Friend ReadOnly Property RefLM() As String
            Get
                Return ResourceManager.GetString("RefLM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RefLMFloor.
        '''</summary>
        Friend ReadOnly Property RefLMFloor() As String
            Get
                Return ResourceManager.GetString("RefLMFloor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rmax.
        '''</summary>
        Friend ReadOnly Property Rmax() As String
            Get
                Return ResourceManager.GetString("Rmax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rmin.
        '''</summary>
        Friend ReadOnly Property Rmin() As String
            Get
                Return ResourceManager.GetString("Rmin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RzOhms.
        '''</summary>
        Friend ReadOnly Property RzOhms() As String
            Get
                Return ResourceManager.GetString("RzOhms", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shape_ungroup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shape_ungroup", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property status_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_chip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wand", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property web() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("web", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property write_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("write_chip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wrtregs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wrtregs", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

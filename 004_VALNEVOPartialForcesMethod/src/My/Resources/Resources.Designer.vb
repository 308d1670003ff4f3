Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VALNEVO.PartialForcesMethod.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property ActivateElastic_DE() As String
            Get
                Return ResourceManager.GetString("ActivateElastic_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ActivateElastic_EN() As String
            Get
                Return ResourceManager.GetString("ActivateElastic_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ActivateElastic_FR() As String
            Get
                Return ResourceManager.GetString("ActivateElastic_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ActivateElastic_IT() As String
            Get
                Return ResourceManager.GetString("ActivateElastic_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property all() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("all", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property All_DE() As String
            Get
                Return ResourceManager.GetString("All_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property All_EN() As String
            Get
                Return ResourceManager.GetString("All_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property All_FR() As String
            Get
                Return ResourceManager.GetString("All_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property All_IT() As String
            Get
                Return ResourceManager.GetString("All_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property all_transp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("all_transp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BeamPosition_DE() As String
            Get
                Return ResourceManager.GetString("BeamPosition_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BeamPosition_EN() As String
            Get
                Return ResourceManager.GetString("BeamPosition_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BeamPosition_FR() As String
            Get
                Return ResourceManager.GetString("BeamPosition_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BeamPosition_IT() As String
            Get
                Return ResourceManager.GetString("BeamPosition_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beams_DE() As String
            Get
                Return ResourceManager.GetString("Beams_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beams_EN() As String
            Get
                Return ResourceManager.GetString("Beams_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beams_FR() As String
            Get
                Return ResourceManager.GetString("Beams_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beams_IT() As String
            Get
                Return ResourceManager.GetString("Beams_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancel_DE() As String
            Get
                Return ResourceManager.GetString("Cancel_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancel_EN() As String
            Get
                Return ResourceManager.GetString("Cancel_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancel_FR() As String
            Get
                Return ResourceManager.GetString("Cancel_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancel_IT() As String
            Get
                Return ResourceManager.GetString("Cancel_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancelled_DE() As String
            Get
                Return ResourceManager.GetString("Cancelled_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancelled_EN() As String
            Get
                Return ResourceManager.GetString("Cancelled_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancelled_FR() As String
            Get
                Return ResourceManager.GetString("Cancelled_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cancelled_IT() As String
            Get
                Return ResourceManager.GetString("Cancelled_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Critical_DE() As String
            Get
                Return ResourceManager.GetString("Critical_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Critical_EN() As String
            Get
                Return ResourceManager.GetString("Critical_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Critical_FR() As String
            Get
                Return ResourceManager.GetString("Critical_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Critical_IT() As String
            Get
                Return ResourceManager.GetString("Critical_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalText_DE() As String
            Get
                Return ResourceManager.GetString("CriticalText_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalText_EN() As String
            Get
                Return ResourceManager.GetString("CriticalText_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalText_FR() As String
            Get
                Return ResourceManager.GetString("CriticalText_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalText_IT() As String
            Get
                Return ResourceManager.GetString("CriticalText_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalTextTitle_DE() As String
            Get
                Return ResourceManager.GetString("CriticalTextTitle_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalTextTitle_EN() As String
            Get
                Return ResourceManager.GetString("CriticalTextTitle_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalTextTitle_FR() As String
            Get
                Return ResourceManager.GetString("CriticalTextTitle_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CriticalTextTitle_IT() As String
            Get
                Return ResourceManager.GetString("CriticalTextTitle_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property crosssection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("crosssection", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Crosssection_DE() As String
            Get
                Return ResourceManager.GetString("Crosssection_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Crosssection_EN() As String
            Get
                Return ResourceManager.GetString("Crosssection_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Crosssection_FR() As String
            Get
                Return ResourceManager.GetString("Crosssection_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Crosssection_IT() As String
            Get
                Return ResourceManager.GetString("Crosssection_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataResults_DE() As String
            Get
                Return ResourceManager.GetString("DataResults_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataResults_EN() As String
            Get
                Return ResourceManager.GetString("DataResults_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataResults_FR() As String
            Get
                Return ResourceManager.GetString("DataResults_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataResults_IT() As String
            Get
                Return ResourceManager.GetString("DataResults_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ElasticBehaviour_DE() As String
            Get
                Return ResourceManager.GetString("ElasticBehaviour_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ElasticBehaviour_EN() As String
            Get
                Return ResourceManager.GetString("ElasticBehaviour_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ElasticBehaviour_FR() As String
            Get
                Return ResourceManager.GetString("ElasticBehaviour_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ElasticBehaviour_IT() As String
            Get
                Return ResourceManager.GetString("ElasticBehaviour_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrDongle_DE() As String
            Get
                Return ResourceManager.GetString("ErrDongle_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrDongle_EN() As String
            Get
                Return ResourceManager.GetString("ErrDongle_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrDongle_FR() As String
            Get
                Return ResourceManager.GetString("ErrDongle_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrDongle_IT() As String
            Get
                Return ResourceManager.GetString("ErrDongle_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadCase_DE() As String
            Get
                Return ResourceManager.GetString("ErrLoadCase_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadCase_EN() As String
            Get
                Return ResourceManager.GetString("ErrLoadCase_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadCase_FR() As String
            Get
                Return ResourceManager.GetString("ErrLoadCase_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadCase_IT() As String
            Get
                Return ResourceManager.GetString("ErrLoadCase_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNobeamsfound_DE() As String
            Get
                Return ResourceManager.GetString("ErrNobeamsfound_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNobeamsfound_EN() As String
            Get
                Return ResourceManager.GetString("ErrNobeamsfound_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNobeamsfound_FR() As String
            Get
                Return ResourceManager.GetString("ErrNobeamsfound_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNobeamsfound_IT() As String
            Get
                Return ResourceManager.GetString("ErrNobeamsfound_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorLoadCaseNotFound_DE() As String
            Get
                Return ResourceManager.GetString("ErrorLoadCaseNotFound_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorLoadCaseNotFound_EN() As String
            Get
                Return ResourceManager.GetString("ErrorLoadCaseNotFound_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorLoadCaseNotFound_FR() As String
            Get
                Return ResourceManager.GetString("ErrorLoadCaseNotFound_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorLoadCaseNotFound_IT() As String
            Get
                Return ResourceManager.GetString("ErrorLoadCaseNotFound_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrShape_DE() As String
            Get
                Return ResourceManager.GetString("ErrShape_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrShape_EN() As String
            Get
                Return ResourceManager.GetString("ErrShape_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrShape_FR() As String
            Get
                Return ResourceManager.GetString("ErrShape_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrShape_IT() As String
            Get
                Return ResourceManager.GetString("ErrShape_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdNumeric_DE() As String
            Get
                Return ResourceManager.GetString("ErrThresholdNumeric_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdNumeric_EN() As String
            Get
                Return ResourceManager.GetString("ErrThresholdNumeric_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdNumeric_FR() As String
            Get
                Return ResourceManager.GetString("ErrThresholdNumeric_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdNumeric_IT() As String
            Get
                Return ResourceManager.GetString("ErrThresholdNumeric_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdPositive_DE() As String
            Get
                Return ResourceManager.GetString("ErrThresholdPositive_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdPositive_EN() As String
            Get
                Return ResourceManager.GetString("ErrThresholdPositive_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdPositive_FR() As String
            Get
                Return ResourceManager.GetString("ErrThresholdPositive_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrThresholdPositive_IT() As String
            Get
                Return ResourceManager.GetString("ErrThresholdPositive_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Exploit_DE() As String
            Get
                Return ResourceManager.GetString("Exploit_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Exploit_EN() As String
            Get
                Return ResourceManager.GetString("Exploit_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Exploit_FR() As String
            Get
                Return ResourceManager.GetString("Exploit_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Exploit_IT() As String
            Get
                Return ResourceManager.GetString("Exploit_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Filter_DE() As String
            Get
                Return ResourceManager.GetString("Filter_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Filter_EN() As String
            Get
                Return ResourceManager.GetString("Filter_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Filter_FR() As String
            Get
                Return ResourceManager.GetString("Filter_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Filter_IT() As String
            Get
                Return ResourceManager.GetString("Filter_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Forces_DE() As String
            Get
                Return ResourceManager.GetString("Forces_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Forces_EN() As String
            Get
                Return ResourceManager.GetString("Forces_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Forces_FR() As String
            Get
                Return ResourceManager.GetString("Forces_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Forces_IT() As String
            Get
                Return ResourceManager.GetString("Forces_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Horizontal_DE() As String
            Get
                Return ResourceManager.GetString("Horizontal_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Horizontal_EN() As String
            Get
                Return ResourceManager.GetString("Horizontal_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Horizontal_FR() As String
            Get
                Return ResourceManager.GetString("Horizontal_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Horizontal_IT() As String
            Get
                Return ResourceManager.GetString("Horizontal_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property image002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image002", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Inclined_DE() As String
            Get
                Return ResourceManager.GetString("Inclined_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Inclined_EN() As String
            Get
                Return ResourceManager.GetString("Inclined_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Inclined_FR() As String
            Get
                Return ResourceManager.GetString("Inclined_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Inclined_IT() As String
            Get
                Return ResourceManager.GetString("Inclined_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property linear_DE() As String
            Get
                Return ResourceManager.GetString("linear_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property linear_EN() As String
            Get
                Return ResourceManager.GetString("linear_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property linear_FR() As String
            Get
                Return ResourceManager.GetString("linear_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property linear_IT() As String
            Get
                Return ResourceManager.GetString("linear_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LineElements_DE() As String
            Get
                Return ResourceManager.GetString("LineElements_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LineElements_EN() As String
            Get
                Return ResourceManager.GetString("LineElements_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LineElements_FR() As String
            Get
                Return ResourceManager.GetString("LineElements_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LineElements_IT() As String
            Get
                Return ResourceManager.GetString("LineElements_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcase_DE() As String
            Get
                Return ResourceManager.GetString("loadcase_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcase_EN() As String
            Get
                Return ResourceManager.GetString("loadcase_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcase_FR() As String
            Get
                Return ResourceManager.GetString("loadcase_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcase_IT() As String
            Get
                Return ResourceManager.GetString("loadcase_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcombination_DE() As String
            Get
                Return ResourceManager.GetString("loadcombination_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcombination_EN() As String
            Get
                Return ResourceManager.GetString("loadcombination_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcombination_FR() As String
            Get
                Return ResourceManager.GetString("loadcombination_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadcombination_IT() As String
            Get
                Return ResourceManager.GetString("loadcombination_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadForces_DE() As String
            Get
                Return ResourceManager.GetString("LoadForces_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadForces_EN() As String
            Get
                Return ResourceManager.GetString("LoadForces_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadForces_FR() As String
            Get
                Return ResourceManager.GetString("LoadForces_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadForces_IT() As String
            Get
                Return ResourceManager.GetString("LoadForces_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingBeamsText_DE() As String
            Get
                Return ResourceManager.GetString("LoadingBeamsText_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingBeamsText_EN() As String
            Get
                Return ResourceManager.GetString("LoadingBeamsText_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingBeamsText_FR() As String
            Get
                Return ResourceManager.GetString("LoadingBeamsText_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingBeamsText_IT() As String
            Get
                Return ResourceManager.GetString("LoadingBeamsText_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingText_DE() As String
            Get
                Return ResourceManager.GetString("LoadingText_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingText_EN() As String
            Get
                Return ResourceManager.GetString("LoadingText_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingText_FR() As String
            Get
                Return ResourceManager.GetString("LoadingText_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadingText_IT() As String
            Get
                Return ResourceManager.GetString("LoadingText_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Loads_DE() As String
            Get
                Return ResourceManager.GetString("Loads_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Loads_EN() As String
            Get
                Return ResourceManager.GetString("Loads_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Loads_FR() As String
            Get
                Return ResourceManager.GetString("Loads_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Loads_IT() As String
            Get
                Return ResourceManager.GetString("Loads_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadSelectedBeam_DE() As String
            Get
                Return ResourceManager.GetString("LoadSelectedBeam_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadSelectedBeam_EN() As String
            Get
                Return ResourceManager.GetString("LoadSelectedBeam_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadSelectedBeam_FR() As String
            Get
                Return ResourceManager.GetString("LoadSelectedBeam_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadSelectedBeam_IT() As String
            Get
                Return ResourceManager.GetString("LoadSelectedBeam_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadShapeParams_DE() As String
            Get
                Return ResourceManager.GetString("LoadShapeParams_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadShapeParams_EN() As String
            Get
                Return ResourceManager.GetString("LoadShapeParams_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadShapeParams_FR() As String
            Get
                Return ResourceManager.GetString("LoadShapeParams_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadShapeParams_IT() As String
            Get
                Return ResourceManager.GetString("LoadShapeParams_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_Welravik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_Welravik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Material_DE() As String
            Get
                Return ResourceManager.GetString("Material_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Material_EN() As String
            Get
                Return ResourceManager.GetString("Material_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Material_FR() As String
            Get
                Return ResourceManager.GetString("Material_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Material_IT() As String
            Get
                Return ResourceManager.GetString("Material_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaximumExploit_DE() As String
            Get
                Return ResourceManager.GetString("MaximumExploit_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaximumExploit_EN() As String
            Get
                Return ResourceManager.GetString("MaximumExploit_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaximumExploit_FR() As String
            Get
                Return ResourceManager.GetString("MaximumExploit_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaximumExploit_IT() As String
            Get
                Return ResourceManager.GetString("MaximumExploit_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleCS_DE() As String
            Get
                Return ResourceManager.GetString("MaxScaleCS_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleCS_EN() As String
            Get
                Return ResourceManager.GetString("MaxScaleCS_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleCS_FR() As String
            Get
                Return ResourceManager.GetString("MaxScaleCS_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleCS_IT() As String
            Get
                Return ResourceManager.GetString("MaxScaleCS_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleF_DE() As String
            Get
                Return ResourceManager.GetString("MaxScaleF_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleF_EN() As String
            Get
                Return ResourceManager.GetString("MaxScaleF_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleF_FR() As String
            Get
                Return ResourceManager.GetString("MaxScaleF_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxScaleF_IT() As String
            Get
                Return ResourceManager.GetString("MaxScaleF_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Measure_DE() As String
            Get
                Return ResourceManager.GetString("Measure_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Measure_EN() As String
            Get
                Return ResourceManager.GetString("Measure_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Measure_FR() As String
            Get
                Return ResourceManager.GetString("Measure_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Measure_IT() As String
            Get
                Return ResourceManager.GetString("Measure_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Neues_Logo_2020_rgb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neues Logo 2020 rgb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property None_DE() As String
            Get
                Return ResourceManager.GetString("None_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property None_EN() As String
            Get
                Return ResourceManager.GetString("None_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property None_FR() As String
            Get
                Return ResourceManager.GetString("None_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property None_IT() As String
            Get
                Return ResourceManager.GetString("None_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonlinear_DE() As String
            Get
                Return ResourceManager.GetString("nonlinear_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonlinear_EN() As String
            Get
                Return ResourceManager.GetString("nonlinear_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonlinear_FR() As String
            Get
                Return ResourceManager.GetString("nonlinear_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonlinear_IT() As String
            Get
                Return ResourceManager.GetString("nonlinear_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OK_DE() As String
            Get
                Return ResourceManager.GetString("OK_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OK_EN() As String
            Get
                Return ResourceManager.GetString("OK_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OK_FR() As String
            Get
                Return ResourceManager.GetString("OK_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OK_IT() As String
            Get
                Return ResourceManager.GetString("OK_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OnlySelection_DE() As String
            Get
                Return ResourceManager.GetString("OnlySelection_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OnlySelection_EN() As String
            Get
                Return ResourceManager.GetString("OnlySelection_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OnlySelection_FR() As String
            Get
                Return ResourceManager.GetString("OnlySelection_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OnlySelection_IT() As String
            Get
                Return ResourceManager.GetString("OnlySelection_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Orientation_DE() As String
            Get
                Return ResourceManager.GetString("Orientation_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Orientation_EN() As String
            Get
                Return ResourceManager.GetString("Orientation_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Orientation_FR() As String
            Get
                Return ResourceManager.GetString("Orientation_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Orientation_IT() As String
            Get
                Return ResourceManager.GetString("Orientation_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Page_DE() As String
            Get
                Return ResourceManager.GetString("Page_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Page_EN() As String
            Get
                Return ResourceManager.GetString("Page_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Page_FR() As String
            Get
                Return ResourceManager.GetString("Page_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Page_IT() As String
            Get
                Return ResourceManager.GetString("Page_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PosOnBeam_DE() As String
            Get
                Return ResourceManager.GetString("PosOnBeam_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PosOnBeam_EN() As String
            Get
                Return ResourceManager.GetString("PosOnBeam_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PosOnBeam_FR() As String
            Get
                Return ResourceManager.GetString("PosOnBeam_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PosOnBeam_IT() As String
            Get
                Return ResourceManager.GetString("PosOnBeam_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Print_DE() As String
            Get
                Return ResourceManager.GetString("Print_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Print_EN() As String
            Get
                Return ResourceManager.GetString("Print_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Print_FR() As String
            Get
                Return ResourceManager.GetString("Print_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Print_IT() As String
            Get
                Return ResourceManager.GetString("Print_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Printall_DE() As String
            Get
                Return ResourceManager.GetString("Printall_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Printall_EN() As String
            Get
                Return ResourceManager.GetString("Printall_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Printall_FR() As String
            Get
                Return ResourceManager.GetString("Printall_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Printall_IT() As String
            Get
                Return ResourceManager.GetString("Printall_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReleaseNotes_DE() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReleaseNotes_EN() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReleaseNotes_FR() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReleaseNotes_IT() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Results_DE() As String
            Get
                Return ResourceManager.GetString("Results_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Results_EN() As String
            Get
                Return ResourceManager.GetString("Results_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Results_FR() As String
            Get
                Return ResourceManager.GetString("Results_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Results_IT() As String
            Get
                Return ResourceManager.GetString("Results_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ribs_DE() As String
            Get
                Return ResourceManager.GetString("Ribs_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ribs_EN() As String
            Get
                Return ResourceManager.GetString("Ribs_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ribs_FR() As String
            Get
                Return ResourceManager.GetString("Ribs_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ribs_IT() As String
            Get
                Return ResourceManager.GetString("Ribs_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectAll_DE() As String
            Get
                Return ResourceManager.GetString("SelectAll_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectAll_EN() As String
            Get
                Return ResourceManager.GetString("SelectAll_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectAll_FR() As String
            Get
                Return ResourceManager.GetString("SelectAll_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectAll_IT() As String
            Get
                Return ResourceManager.GetString("SelectAll_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectMaterial_DE() As String
            Get
                Return ResourceManager.GetString("SelectMaterial_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectMaterial_EN() As String
            Get
                Return ResourceManager.GetString("SelectMaterial_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectMaterial_FR() As String
            Get
                Return ResourceManager.GetString("SelectMaterial_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectMaterial_IT() As String
            Get
                Return ResourceManager.GetString("SelectMaterial_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectNone_DE() As String
            Get
                Return ResourceManager.GetString("SelectNone_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectNone_EN() As String
            Get
                Return ResourceManager.GetString("SelectNone_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectNone_FR() As String
            Get
                Return ResourceManager.GetString("SelectNone_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectNone_IT() As String
            Get
                Return ResourceManager.GetString("SelectNone_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Stoerys_DE() As String
            Get
                Return ResourceManager.GetString("Stoerys_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Stoerys_FR() As String
            Get
                Return ResourceManager.GetString("Stoerys_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Stoerys_IT() As String
            Get
                Return ResourceManager.GetString("Stoerys_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Storeys_EN() As String
            Get
                Return ResourceManager.GetString("Storeys_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property table() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("table", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Table_DE() As String
            Get
                Return ResourceManager.GetString("Table_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Table_EN() As String
            Get
                Return ResourceManager.GetString("Table_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Table_FR() As String
            Get
                Return ResourceManager.GetString("Table_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Table_IT() As String
            Get
                Return ResourceManager.GetString("Table_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Title_DE() As String
            Get
                Return ResourceManager.GetString("Title_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Title_EN() As String
            Get
                Return ResourceManager.GetString("Title_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Title_FR() As String
            Get
                Return ResourceManager.GetString("Title_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Title_IT() As String
            Get
                Return ResourceManager.GetString("Title_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ToolName_DE() As String
            Get
                Return ResourceManager.GetString("ToolName_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ToolName_EN() As String
            Get
                Return ResourceManager.GetString("ToolName_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ToolName_FR() As String
            Get
                Return ResourceManager.GetString("ToolName_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ToolName_IT() As String
            Get
                Return ResourceManager.GetString("ToolName_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Truss_DE() As String
            Get
                Return ResourceManager.GetString("Truss_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Truss_EN() As String
            Get
                Return ResourceManager.GetString("Truss_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Truss_FR() As String
            Get
                Return ResourceManager.GetString("Truss_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Truss_IT() As String
            Get
                Return ResourceManager.GetString("Truss_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vertical_DE() As String
            Get
                Return ResourceManager.GetString("Vertical_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vertical_EN() As String
            Get
                Return ResourceManager.GetString("Vertical_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vertical_FR() As String
            Get
                Return ResourceManager.GetString("Vertical_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vertical_IT() As String
            Get
                Return ResourceManager.GetString("Vertical_IT", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

// Coclass interfaces: each names its primary interface and its class, as the type library import declares them.
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// ComImport together with CoClass lets C# code write new AxisVMAcceleration(). That creates an
    /// AxisVMAccelerationClass and returns it typed as this interface. The Guid is the identity
    /// that a cast to this interface asks the underlying COM object for.
    /// </summary>
    [ComImport, Guid("3F70DFC9-A58B-44C3-BCB5-73278BD89BA7"), CoClass(typeof(AxisVMAccelerationClass))]
    public interface AxisVMAcceleration : IAxisVMAcceleration { }

    /// <summary>
    /// The body adds nothing, so every property and method reached through this type comes from
    /// IAxisVMActualReinforcement. A value of this type can be passed wherever that base interface
    /// is expected without a cast.
    /// </summary>
    [ComImport, Guid("461014AD-C3C2-452A-B483-B4C8AA9143B6"), CoClass(typeof(AxisVMActualReinforcementClass))]
    public interface AxisVMActualReinforcement : IAxisVMActualReinforcement { }

    /// <summary>
    /// AxisVMApplicationClass and the attributes on it decide how this object is activated. This
    /// declaration only ties the interface to that class.
    /// </summary>
    [ComImport, Guid("ED8E232C-87F3-496D-B52A-3068A0153482"), CoClass(typeof(AxisVMApplicationClass))]
    public interface AxisVMApplication : IAxisVMApplication { }

    /// <summary>
    /// Casting a COM object to AxisVMAttachments succeeds only if the object answers a query for
    /// the Guid on this line. The interface name plays no part in that check, so the Guid must stay
    /// exactly as the COM object expects it.
    /// </summary>
    [ComImport, Guid("C6BA45CB-42D5-4B99-973E-366A111B4F5B"), CoClass(typeof(AxisVMAttachmentsClass))]
    public interface AxisVMAttachments : IAxisVMAttachments { }

    /// <summary>
    /// When the object comes from COM, an AxisVMAttributes variable holds a runtime callable
    /// wrapper, and calls through it go to the IAxisVMAttributes members.
    /// </summary>
    [ComImport, Guid("C68C3DFC-733E-4376-828A-B8E16CB14B17"), CoClass(typeof(AxisVMAttributesClass))]
    public interface AxisVMAttributes : IAxisVMAttributes { }

    [ComImport, Guid("5E59B15F-C6A9-4B81-A4E2-6527552C4EF2"), CoClass(typeof(AxisVMCalculatedReinforcementClass))]
    public interface AxisVMCalculatedReinforcement : IAxisVMCalculatedReinforcement { }

    [ComImport, Guid("D571513F-0F06-45CD-8B3C-9D7AF86F7E01"), CoClass(typeof(AxisVMCalculationClass))]
    public interface AxisVMCalculation : IAxisVMCalculation { }

    [ComImport, Guid("EDB42DE9-3758-42AB-8D8A-8D465B2E4B00"), CoClass(typeof(AxisVMCatalogClass))]
    public interface AxisVMCatalog : IAxisVMCatalog { }

    [ComImport, Guid("F8964AF4-4BEA-4A0D-919B-D455D6DAB878"), CoClass(typeof(AxisVMColorLegendClass))]
    public interface AxisVMColorLegend : IAxisVMColorLegend { }

    /// <summary>
    /// These coclass interfaces are public, so code outside this assembly can name and create them.
    /// The event providers in this namespace are internal and cannot be used from outside.
    /// </summary>
    [ComImport, Guid("68765AAD-A6FF-4B12-9C3C-B060EB069C64"), CoClass(typeof(AxisVMColumnRebarsClass))]
    public interface AxisVMColumnRebars : IAxisVMColumnRebars { }

    [ComImport, Guid("537ABDF5-0C46-4510-9E22-7130242E57F1"), CoClass(typeof(AxisVMCrackWidthClass))]
    public interface AxisVMCrackWidth : IAxisVMCrackWidth { }

    [ComImport, Guid("A67D0224-CF8F-49E4-968D-58E2473BA086"), CoClass(typeof(AxisVMCriticalGroupCombinationsClass))]
    public interface AxisVMCriticalGroupCombinations : IAxisVMCriticalGroupCombinations { }

    [ComImport, Guid("699034A9-2F75-4569-9AD8-A8F2EE6CF48C"), CoClass(typeof(AxisVMCrossSectionClass))]
    public interface AxisVMCrossSection : IAxisVMCrossSection { }

    [ComImport, Guid("EC5B42C0-A643-4800-8742-EF72EBBBC678"), CoClass(typeof(AxisVMCrossSectionEditorClass))]
    public interface AxisVMCrossSectionEditor : IAxisVMCrossSectionEditor { }

    [ComImport, Guid("A74C0AA9-BE23-4F6F-A05A-4A708A2DC6F4"), CoClass(typeof(AxisVMCrossSectionOptimizationClass))]
    public interface AxisVMCrossSectionOptimization : IAxisVMCrossSectionOptimization { }

    /// <summary>
    /// AxisVMCrossSectionTable and AxisVMCrossSectionTables below are separate interfaces with
    /// different Guids and classes. A value of one type cannot stand in for the other unless the
    /// object also supports the other's Guid.
    /// </summary>
    [ComImport, Guid("9F9C9F93-0B3D-4593-B51E-D1FB968DF7D2"), CoClass(typeof(AxisVMCrossSectionTableClass))]
    public interface AxisVMCrossSectionTable : IAxisVMCrossSectionTable { }

    [ComImport, Guid("E9582B8B-DF11-49E2-B0BC-EF9D3BD1BD31"), CoClass(typeof(AxisVMCrossSectionTablesClass))]
    public interface AxisVMCrossSectionTables : IAxisVMCrossSectionTables { }

    [ComImport, Guid("5A6C174B-41CD-4611-A920-14873243062B"), CoClass(typeof(AxisVMCrossSectionsClass))]
    public interface AxisVMCrossSections : IAxisVMCrossSections { }

    [ComImport, Guid("8619D233-C629-4B38-B887-83869BA84345"), CoClass(typeof(AxisVMCustomPartFolderClass))]
    public interface AxisVMCustomPartFolder : IAxisVMCustomPartFolder { }

    [ComImport, Guid("7597F718-4D1C-4F7F-A2D3-79353809B6E6"), CoClass(typeof(AxisVMCustomPartsClass))]
    public interface AxisVMCustomParts : IAxisVMCustomParts { }

    [ComImport, Guid("55424BC4-3DCD-461A-8A4C-E59FA0C0C7B7"), CoClass(typeof(AxisVMDiaphragmClass))]
    public interface AxisVMDiaphragm : IAxisVMDiaphragm { }

    [ComImport, Guid("89A90011-2849-4003-896E-0A3FA718E2E2"), CoClass(typeof(AxisVMDimensionsClass))]
    public interface AxisVMDimensions : IAxisVMDimensions { }

    [ComImport, Guid("6631EAC5-284F-4A62-B13B-370B58825E10"), CoClass(typeof(AxisVMDisplacementsClass))]
    public interface AxisVMDisplacements : IAxisVMDisplacements { }

    [ComImport, Guid("77B667E6-5DBF-41B5-8797-62F576A2A26C"), CoClass(typeof(AxisVMDomainClass))]
    public interface AxisVMDomain : IAxisVMDomain { }

    /// <summary>
    /// AxisVMDomainSupport, AxisVMDomainSupports and AxisVMDomainsSupports are three separate types
    /// with three Guids. The last two differ only by the s after Domain, so check which one is
    /// meant before using either.
    /// </summary>
    [ComImport, Guid("4713CEE9-6180-4D40-AD9E-60C4C40B33C4"), CoClass(typeof(AxisVMDomainSupportClass))]
    public interface AxisVMDomainSupport : IAxisVMDomainSupport { }

    [ComImport, Guid("97E818E5-6566-4B65-9E4C-C87FD85398BD"), CoClass(typeof(AxisVMDomainSupportsClass))]
    public interface AxisVMDomainSupports : IAxisVMDomainSupports { }

    [ComImport, Guid("BE09708D-3EB4-4BF9-AF49-5170273598E8"), CoClass(typeof(AxisVMDomainsClass))]
    public interface AxisVMDomains : IAxisVMDomains { }

    [ComImport, Guid("67F2C974-977A-4096-BE72-A035F02693D7"), CoClass(typeof(AxisVMDomainsSupportsClass))]
    public interface AxisVMDomainsSupports : IAxisVMDomainsSupports { }

    [ComImport, Guid("684E1D00-FF7C-45DB-8DA5-06E5120E1D2D"), CoClass(typeof(AxisVMDrawingsLibraryClass))]
    public interface AxisVMDrawingsLibrary : IAxisVMDrawingsLibrary { }

    [ComImport, Guid("2F8E9D1B-899E-40EB-80DA-FB5A6321D3E3"), CoClass(typeof(AxisVMDynamicLoadFunctionsClass))]
    public interface AxisVMDynamicLoadFunctions : IAxisVMDynamicLoadFunctions { }

    [ComImport, Guid("27315805-0BF0-432B-8410-4B6E1AEED860"), CoClass(typeof(AxisVMEdgeConnectionsClass))]
    public interface AxisVMEdgeConnections : IAxisVMEdgeConnections { }

    [ComImport, Guid("AEB4BE16-ED1B-44BE-867B-C69F3DF81D06"), CoClass(typeof(AxisVMEnvelopesClass))]
    public interface AxisVMEnvelopes : IAxisVMEnvelopes { }

    /// <summary>
    /// This entry has CoClass but neither ComImport nor Guid. C# allows new on an interface only
    /// when both ComImport and CoClass are present, so new AxisVMLine() is not accepted. An
    /// AxisVMLine object can still be made as new AxisVMLineClass() and used through this
    /// interface.
    /// </summary>
    [CoClass(typeof(AxisVMLineClass))]
    public interface AxisVMLine : IAxisVMLine { }

    /// <summary>
    /// AxisVMLine2d has the same CoClass-only form. AxisVMLines and AxisVMLines3d further down
    /// carry ComImport and a Guid.
    /// </summary>
    [CoClass(typeof(AxisVMLine2dClass))]
    public interface AxisVMLine2d : IAxisVMLine2d { }

    [ComImport, Guid("514757D9-3113-410A-A8A3-6161B97814B9"), CoClass(typeof(AxisVMLineSupportsClass))]
    public interface AxisVMLineSupports : IAxisVMLineSupports { }

    [ComImport, Guid("D3C49562-15F1-45A3-BB5D-0109F494B323"), CoClass(typeof(AxisVMLinesClass))]
    public interface AxisVMLines : IAxisVMLines { }

    [ComImport, Guid("F64A4012-4AC9-4DE3-BF36-352868955FD7"), CoClass(typeof(AxisVMLines3dClass))]
    public interface AxisVMLines3d : IAxisVMLines3d { }

    [ComImport, Guid("C6025A0E-0285-48A1-8ED3-BAED3ED705E4"), CoClass(typeof(AxisVMLinkElementsClass))]
    public interface AxisVMLinkElements : IAxisVMLinkElements { }

    [ComImport, Guid("731985AE-EEA3-467D-8812-5AD9B0670CBC"), CoClass(typeof(AxisVMLoadCasesClass))]
    public interface AxisVMLoadCases : IAxisVMLoadCases { }

    [ComImport, Guid("885A448F-1194-44F2-B5BC-2F030D47E3DD"), CoClass(typeof(AxisVMLoadCombinationsClass))]
    public interface AxisVMLoadCombinations : IAxisVMLoadCombinations { }

    /// <summary>
    /// AxisVMLoadGroup lacks ComImport, but AxisVMLoadGroups just below has it. Only the plural
    /// type can therefore be written as new AxisVMLoadGroups().
    /// </summary>
    [CoClass(typeof(AxisVMLoadGroupClass))]
    public interface AxisVMLoadGroup : IAxisVMLoadGroup { }

    [ComImport, Guid("78315280-72E6-4818-A195-FDC8727C89F5"), CoClass(typeof(AxisVMLoadGroupsClass))]
    public interface AxisVMLoadGroups : IAxisVMLoadGroups { }

    [ComImport, Guid("28CA3B09-AD3F-4E7E-9DF0-FFFC359E8613"), CoClass(typeof(AxisVMLoadPanelClass))]
    public interface AxisVMLoadPanel : IAxisVMLoadPanel { }

    [ComImport, Guid("2588EC34-C0AF-46AC-AEC6-562B013030EC"), CoClass(typeof(AxisVMLoadPanelsClass))]
    public interface AxisVMLoadPanels : IAxisVMLoadPanels { }

    [ComImport, Guid("FDADCDDA-951D-4795-B146-0EF132EED2ED"), CoClass(typeof(AxisVMLoadsClass))]
    public interface AxisVMLoads : IAxisVMLoads { }

    /// <summary>
    /// The singular and plural material entries are both CoClass-only, so neither can be created
    /// with new on the interface.
    /// </summary>
    [CoClass(typeof(AxisVMMaterialClass))]
    public interface AxisVMMaterial : IAxisVMMaterial { }

    [CoClass(typeof(AxisVMMaterialsClass))]
    public interface AxisVMMaterials : IAxisVMMaterials { }

    /// <summary>
    /// AxisVMMember has no ComImport, while AxisVMMembers and AxisVMMembersSupports below do.
    /// </summary>
    [CoClass(typeof(AxisVMMemberClass))]
    public interface AxisVMMember : IAxisVMMember { }

    [ComImport, Guid("FA76EDF9-242B-43A2-B4B7-E50EB3A8236B"), CoClass(typeof(AxisVMMembersClass))]
    public interface AxisVMMembers : IAxisVMMembers { }

    [ComImport, Guid("0478FC42-DD27-439A-87A4-7299CEA6ADA7"), CoClass(typeof(AxisVMMembersSupportsClass))]
    public interface AxisVMMembersSupports : IAxisVMMembersSupports { }

    /// <summary>
    /// AxisVMModel and AxisVMModels are both CoClass-only. Code that needs one of these objects
    /// creates it through the class type or receives it from a call that returns it.
    /// </summary>
    [CoClass(typeof(AxisVMModelClass))]
    public interface AxisVMModel : IAxisVMModel { }

    [CoClass(typeof(AxisVMModelsClass))]
    public interface AxisVMModels : IAxisVMModels { }

    [ComImport, Guid("82BA79DC-502F-4522-BEE4-7793321689C7"), CoClass(typeof(AxisVMMovingLoadOnBeamClass))]
    public interface AxisVMMovingLoadOnBeam : IAxisVMMovingLoadOnBeam { }

    [ComImport, Guid("44B052D3-5822-44C1-A44E-6DAA44E6F7DC"), CoClass(typeof(AxisVMMovingLoadOnDomainClass))]
    public interface AxisVMMovingLoadOnDomain : IAxisVMMovingLoadOnDomain { }

    [ComImport, Guid("FDAB3220-C18D-4144-81D7-D604E15F337F"), CoClass(typeof(AxisVMMovingLoadsClass))]
    public interface AxisVMMovingLoads : IAxisVMMovingLoads { }

    /// <summary>
    /// AxisVMNodalSupport and AxisVMNodalSupports each have their own Guid and class. This singular
    /// entry is one of those that keep ComImport, unlike AxisVMMember or AxisVMMaterial above.
    /// </summary>
    [ComImport, Guid("5E992905-72EA-4B92-843C-C16F49317B0E"), CoClass(typeof(AxisVMNodalSupportClass))]
    public interface AxisVMNodalSupport : IAxisVMNodalSupport { }

    [ComImport, Guid("7FE0D2BD-254C-45DF-BC1D-454A8CA882F7"), CoClass(typeof(AxisVMNodalSupportsClass))]
    public interface AxisVMNodalSupports : IAxisVMNodalSupports { }

    [ComImport, Guid("4B6FE47B-EA37-41D9-81C4-62593EA5B6AC"), CoClass(typeof(AxisVMNodesClass))]
    public interface AxisVMNodes : IAxisVMNodes { }

    [ComImport, Guid("68C4AD5D-9FA3-48A4-809A-733DC6F3AB52"), CoClass(typeof(AxisVMNodesSupportsClass))]
    public interface AxisVMNodesSupports : IAxisVMNodesSupports { }

    [ComImport, Guid("A54216E8-9464-4C89-86E9-BF5469076168"), CoClass(typeof(AxisVMObjectCreatorClass))]
    public interface AxisVMObjectCreator : IAxisVMObjectCreator { }

    [ComImport, Guid("E722662D-C6CE-4F89-B606-153A221A556E"), CoClass(typeof(AxisVMPolygon2dClass))]
    public interface AxisVMPolygon2d : IAxisVMPolygon2d { }

    [ComImport, Guid("8FDD0046-ED87-4CE4-B44A-AB84FAB1FED5"), CoClass(typeof(AxisVMPolygon2dListClass))]
    public interface AxisVMPolygon2dList : IAxisVMPolygon2dList { }

    [ComImport, Guid("4948F30F-E3CE-4C97-8CB5-D89FFBEE11C0"), CoClass(typeof(AxisVMPushoverHingeFunctionsClass))]
    public interface AxisVMPushoverHingeFunctions : IAxisVMPushoverHingeFunctions { }

    [ComImport, Guid("54EE792B-599F-4551-88DD-F3E29D3ED224"), CoClass(typeof(AxisVMRCBeamDesignClass))]
    public interface AxisVMRCBeamDesign : IAxisVMRCBeamDesign { }

    [ComImport, Guid("73884793-64C7-4196-9C69-DEC6D74EAE3C"), CoClass(typeof(AxisVMRCBeamDesignMembersClass))]
    public interface AxisVMRCBeamDesignMembers : IAxisVMRCBeamDesignMembers { }

    [ComImport, Guid("4AB164E9-412D-4CE6-9CE3-1ED4028E215B"), CoClass(typeof(AxisVMRCColumnCheckingClass))]
    public interface AxisVMRCColumnChecking : IAxisVMRCColumnChecking { }

    [ComImport, Guid("3537DEDE-A52A-4855-81EB-CE2735E7F323"), CoClass(typeof(AxisVMRebarSteelGradesClass))]
    public interface AxisVMRebarSteelGrades : IAxisVMRebarSteelGrades { }

    [ComImport, Guid("E014CFC7-751E-430E-A91E-C894FBB10C16"), CoClass(typeof(AxisVMReferencesClass))]
    public interface AxisVMReferences : IAxisVMReferences { }

    [ComImport, Guid("6B737628-0E17-4088-A9C7-30DDC362F852"), CoClass(typeof(AxisVMReinforcementCheckClass))]
    public interface AxisVMReinforcementCheck : IAxisVMReinforcementCheck { }

    [ComImport, Guid("EACE9800-78DE-42C6-83C4-02D5CCB7533A"), CoClass(typeof(AxisVMRenamerClass))]
    public interface AxisVMRenamer : IAxisVMRenamer { }

    [ComImport, Guid("BFB1082A-F6FC-4E34-B711-32AC11F5F19F"), CoClass(typeof(AxisVMReportsClass))]
    public interface AxisVMReports : IAxisVMReports { }

    /// <summary>
    /// Like every ComImport entry here, this type can be created with new, which yields an
    /// AxisVMResultTreeIteratorClass typed as IAxisVMResultTreeIterator.
    /// </summary>
    [ComImport, Guid("5F221982-4760-4D7D-B151-7CF3684EBDF2"), CoClass(typeof(AxisVMResultTreeIteratorClass))]
    public interface AxisVMResultTreeIterator : IAxisVMResultTreeIterator { }

    [ComImport, Guid("33CC1510-A965-4110-A5A8-50428539C84E"), CoClass(typeof(AxisVMResultsClass))]
    public interface AxisVMResults : IAxisVMResults { }

    [ComImport, Guid("570B35FD-D96F-4B84-B43F-9A956635A4D2"), CoClass(typeof(AxisVMRigidBodiesClass))]
    public interface AxisVMRigidBodies : IAxisVMRigidBodies { }

    /// <summary>
    /// AxisVMSeismicStoreys and AxisVMSettings just below are CoClass-only as well.
    /// </summary>
    [CoClass(typeof(AxisVMSeismicStoreysClass))]
    public interface AxisVMSeismicStoreys : IAxisVMSeismicStoreys { }

    [CoClass(typeof(AxisVMSettingsClass))]
    public interface AxisVMSettings : IAxisVMSettings { }

    [ComImport, Guid("14A243BA-CEBF-44DD-9C7B-36E619507C56"), CoClass(typeof(AxisVMShearCapacityClass))]
    public interface AxisVMShearCapacity : IAxisVMShearCapacity { }

    [ComImport, Guid("DE003CFD-41AF-40C7-BFC0-08B3380DF1F7"), CoClass(typeof(AxisVMShearFieldsClass))]
    public interface AxisVMShearFields : IAxisVMShearFields { }

    [ComImport, Guid("93DCEF68-2FE6-48AC-9A7A-2D4994D76F7B"), CoClass(typeof(AxisVMSpectrumClass))]
    public interface AxisVMSpectrum : IAxisVMSpectrum { }

    /// <summary>
    /// AxisVMSpringParam is CoClass-only, while AxisVMSpringParams right after it has ComImport and
    /// a Guid.
    /// </summary>
    [CoClass(typeof(AxisVMSpringParamClass))]
    public interface AxisVMSpringParam : IAxisVMSpringParam { }

    [ComImport, Guid("4E653100-BC17-402F-8A5B-C9E439B8ECC7"), CoClass(typeof(AxisVMSpringParamsClass))]
    public interface AxisVMSpringParams : IAxisVMSpringParams { }

    [ComImport, Guid("6951B71F-5DF4-445C-874A-E730532D7A47"), CoClass(typeof(AxisVMStagesClass))]
    public interface AxisVMStages : IAxisVMStages { }

    [ComImport, Guid("9F3C5D00-F3D2-4F31-B238-83A455DC0F02"), CoClass(typeof(AxisVMSteelDesignMembersClass))]
    public interface AxisVMSteelDesignMembers : IAxisVMSteelDesignMembers { }

    /// <summary>
    /// AxisVMSections sits out of alphabetical order and is CoClass-only. Its place in the file
    /// changes nothing, because the attributes, not the order of declarations, tie each interface
    /// to its class.
    /// </summary>
    [CoClass(typeof(AxisVMSectionsClass))]
    public interface AxisVMSections : IAxisVMSections { }

    /// <summary>
    /// AxisVMStoreys is CoClass-only, unlike AxisVMStructuralGrid and AxisVMStructuralGrids that
    /// follow.
    /// </summary>
    [CoClass(typeof(AxisVMStoreysClass))]
    public interface AxisVMStoreys : IAxisVMStoreys { }

    [ComImport, Guid("C6399585-2484-48CA-A0F9-09C679217CFB"), CoClass(typeof(AxisVMStructuralGridClass))]
    public interface AxisVMStructuralGrid : IAxisVMStructuralGrid { }

    [ComImport, Guid("1397C3C6-F070-4FCC-A0CE-837DD77F57C6"), CoClass(typeof(AxisVMStructuralGridsClass))]
    public interface AxisVMStructuralGrids : IAxisVMStructuralGrids { }

    /// <summary>
    /// AxisVMSurface and AxisVMSurfaces are distinct types with distinct Guids. A value typed as
    /// one does not convert to the other without a cast.
    /// </summary>
    [ComImport, Guid("3B79F6A9-E2C0-41EB-95B5-466888A95324"), CoClass(typeof(AxisVMSurfaceClass))]
    public interface AxisVMSurface : IAxisVMSurface { }

    [ComImport, Guid("A395D80F-6220-4F2F-8FF2-6D5C2BBD3DAD"), CoClass(typeof(AxisVMSurfaceSupportClass))]
    public interface AxisVMSurfaceSupport : IAxisVMSurfaceSupport { }

    [ComImport, Guid("74C728AC-DE22-4526-91EA-9E4433297532"), CoClass(typeof(AxisVMSurfaceSupportsClass))]
    public interface AxisVMSurfaceSupports : IAxisVMSurfaceSupports { }

    [ComImport, Guid("C928E917-D8EC-4C62-AEC1-02123691306D"), CoClass(typeof(AxisVMSurfacesClass))]
    public interface AxisVMSurfaces : IAxisVMSurfaces { }

    [ComImport, Guid("84EBAC4D-911D-4E9D-A447-92CCEF625C02"), CoClass(typeof(AxisVMTaskClass))]
    public interface AxisVMTask : IAxisVMTask { }

    [ComImport, Guid("82684295-4724-460F-B261-ADB301D0FAB8"), CoClass(typeof(AxisVMTimberDesignMembersClass))]
    public interface AxisVMTimberDesignMembers : IAxisVMTimberDesignMembers { }

    [ComImport, Guid("1D5DF269-4781-40E7-96C6-CFEE8C4D3106"), CoClass(typeof(AxisVMVelocityClass))]
    public interface AxisVMVelocity : IAxisVMVelocity { }

    [ComImport, Guid("D265EA5F-B18E-4A3F-8069-989A5D7C9A22"), CoClass(typeof(AxisVMVerticalDisplacementsClass))]
    public interface AxisVMVerticalDisplacements : IAxisVMVerticalDisplacements { }

    [ComImport, Guid("36F4884C-FD38-4D52-8E6A-2EFA8D92690F"), CoClass(typeof(AxisVMVirtualBeamsClass))]
    public interface AxisVMVirtualBeams : IAxisVMVirtualBeams { }

    [ComImport, Guid("619ADD2D-692B-4130-99F0-D285E2747BD1"), CoClass(typeof(AxisVMWindLoadClass))]
    public interface AxisVMWindLoad : IAxisVMWindLoad { }

    [ComImport, Guid("5135B5DF-C1D4-439C-A6A1-BCC3D0972AEB"), CoClass(typeof(AxisVMWindSubStructureClass))]
    public interface AxisVMWindSubStructure : IAxisVMWindSubStructure { }

    [ComImport, Guid("1A8A7F03-4AD3-4BDA-8090-7B732B140415"), CoClass(typeof(AxisVMWindowClass))]
    public interface AxisVMWindow : IAxisVMWindow { }

    [ComImport, Guid("7E8EA2B1-09F8-45C9-A10E-58EC5B904051"), CoClass(typeof(AxisVMWindowsClass))]
    public interface AxisVMWindows : IAxisVMWindows { }

    /// <summary>
    /// A new entry follows the same pattern. CoClass must name a class that exists, or the code
    /// does not compile. With ComImport, the Guid must be one the COM object answers to, or a cast
    /// to the interface throws InvalidCastException at run time.
    /// </summary>
    [ComImport, Guid("49B95394-DF85-414C-AD10-BF5D09415476"), CoClass(typeof(AxisVMWorkplanesClass))]
    public interface AxisVMWorkplanes : IAxisVMWorkplanes { }
}

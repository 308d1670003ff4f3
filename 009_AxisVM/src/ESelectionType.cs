/*
 * Selection categories for nodes, lines, surfaces, domains, supports, loads, dimensions, layer
 * drawing items and design members, exposed to COM. Only seltNode has an explicit value, 1. Every
 * later member is one more than the member above it, so no member is 0.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	// Selection modes
	[Guid("550F87F8-A7E8-4D70-ADC4-5C519D9B273A")]
	public enum ESelectionType
	{
		seltNode = 1,
		seltMidPoint,
		seltAllLines,
		seltTruss,
		seltBeam,
		seltRib,
		seltSurfaceEdge,
		seltRigidBody,
		seltDiaphragm,
		seltGap,
		seltSpring,
		seltLink,
		seltAllSurfaces,
		seltSurfaceMembrane,
		seltSurfacePlate,
		seltSurfaceShell,
		seltAllDomains,
		seltDomainMembrane,
		seltDomainPlate,
		seltDomainShell,
		seltHole,
		seltAllSupports,
		seltNodalSupport,
		seltLineSupport,
		seltSurfaceSupport,
		seltReference,
		seltAllLoads,
		seltLoadDomainConcentrated,
		seltLoadDomainPoly,
		seltLoadNodalConcentrated,
		seltLoadBeamConcentrated,
		seltLoadBeamDistributed,
		seltLoadDomainDistributed,
		seltLoadDomainFluid,
		seltLoadMoving,
		seltLoadDynamic,
		seltArchColumn,
		seltArchBeam,
		seltArchWall,
		seltArchSlab,
		seltArchRamp,
		seltLoadPanel,
		seltLoadPanelEdge,
		seltVirtualBeam,
		seltLinesOnly,
		seltNN_Link,
		seltLL_Link,
		seltEdgeHinge,
		seltDimension,
		seltOrthoDimension,
		seltAlignedDimension,
		seltAngleDimension,
		seltLevelDimension,
		seltElevDimension,
		seltTextBoxDimension,
		seltResultBoxDimension,
		seltIsoLineDimension,
		seltInfoBoxDimension,
		seltArcLengthDimension,
		seltRadiusDimension,
		seltLoadDynamicNSupportDisplacement,
		seltLayerLine,
		seltLayerArc,
		seltLayerPolygon,
		seltLayerFilledPolygon,
		seltLayerDXFText,
		seltLayerDXFDimension,
		/// <summary>
		/// The snow and wind panel edges follow the layer items. Counting on from seltNode = 1,
		/// seltLoadPanelEdge_Snow is 68 and seltLoadPanelEdge_Wind is 69.
		/// </summary>
		seltLoadPanelEdge_Snow,
		seltLoadPanelEdge_Wind,
		seltSteelMember,
		seltWoodMember,
		seltRC_Column,
		seltRC_Beam,
		seltDomainSolid,
		seltDomainRibbed,
		seltDomainXLAM,
		seltDomainHollowCore,
		seltDomainComposite,
		seltDomainTrapezoidalSteel,
		seltDomainCustomStiffnessMatrix,
		/// <summary>
		/// This last member has the value 81. A member added anywhere but after it would renumber
		/// codes that are already in use.
		/// </summary>
		selt7DOFBeam
	}
}

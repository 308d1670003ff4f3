/*
 * Chooses the moment diagram side: tension (0) or compression (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7D5EAEA2-35EF-426A-AF38-56484A40BBA1")]
	public enum EMomentDiagramType
	{
		mdtOnTensionSide,
		mdtOnCompressionSide
	}
}

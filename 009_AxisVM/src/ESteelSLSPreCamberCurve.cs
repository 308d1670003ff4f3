/*
 * Precamber curve shape: quadratic (0) or sslslm_Linear (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("94DAB00E-4205-4029-8788-95E1C6EA1FE3")]
	public enum ESteelSLSPreCamberCurve
	{
		sslspcc_Quadratic,
		sslslm_Linear
	}
}

/*
 * Four options, from sslsem_No (0) to sslsem_Right (3).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("224104DC-C260-4C8C-8FD9-BE9CAD3F1728")]
	public enum ESteelSLSEMethod
	{
		sslsem_No,
		sslsem_2,
		sslsem_Left,
		sslsem_Right
	}
}

/*
 * Structure mode: smCrainrunway is 0 and bridge is 1.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("41C44915-8494-49FA-A639-EB3AB33BAE96")]
	public enum EStructureMode
	{
		smCrainrunway = 0,
		smBridge
	}
}

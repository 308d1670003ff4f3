/*
 * Two negative codes, one for an invalid gravity direction and one for an invalid gravity
 * acceleration.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("69BADBF9-44C5-4F4D-9FDF-49A1EA8BA19C")]
	public enum ESettingsError
	{
		seteInvalidGravityDirection = -100001,
		seteInvalidGravityAcceleration = -100002
	}
}

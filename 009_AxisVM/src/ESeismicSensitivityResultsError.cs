/*
 * Unlike the other error enums here, this one has a success value, ssreOK = 0, beside its three
 * negative failure codes.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("4CC8903B-FD0F-4307-A662-E8A51E799311")]
	public enum ESeismicSensitivityResultsError
	{
		ssreOK = 0,
		ssreEmptyStorey = -100001,
		ssreInclinedElementExists = -100002,
		ssreTorsionResultsMissing = -100003
	}
}

/*
 * Negative error codes from -100001 to -100008 for spectrum loading, saving and validation. They
 * include codes for empty function points and for non-parametric spectra.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("11D6A38A-5F46-4ADF-B561-16A7E097E8D5")]
	public enum ESpectrumError
	{
		seLoadingFailed = -100001,
		seSavingFailed = -100002,
		seSpectrumDataNotAvailable = -100003,
		seSpectrumDataNotParametric = -100004,
		seInvalidNationalDesignCode = -100005,
		seFunctionPointsEmpty = -100006,
		seSpectrumNotValid = -100007,
		seNonParametricSpectrumIsNotAllowed = -100008
	}
}

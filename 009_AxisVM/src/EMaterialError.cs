/*
 * Lists material validation error codes from -100001 down to -100050, one step per member with no
 * gaps, under a fixed COM Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("8C085AF8-96FF-4842-9C1E-568A25C4184E")]
	public enum EMaterialError
	{
		meEmtpy_Name = -100001,
		/// <summary>
		/// Each axis-wise group keeps x, y, z order: first the three Negative_Nu codes, then the
		/// three GreaterThan05 Nu codes, then the three Negative_Alfa codes.
		/// </summary>
		meNegative_Nux = -100002,
		meNegative_Nuy = -100003,
		meNegative_Nuz = -100004,
		meGreaterThan05_Nux = -100005,
		meGreaterThan05_Nuy = -100006,
		meGreaterThan05_Nuz = -100007,
		meNegative_Alfax = -100008,
		meNegative_Alfay = -100009,
		meNegative_Alfaz = -100010,
		/// <summary>
		/// From here most codes are NonPositive checks on single material values. The exceptions
		/// are meInvalid_MaterialType, meInvalid_NationalDesignCode, meNameAlreadyExists and
		/// meErrorAdding.
		/// </summary>
		meNonPositive_Ex = -100011,
		meNonPositive_Ey = -100012,
		meNonPositive_Ez = -100013,
		meNonPositive_Rho = -100014,
		meNonPositive_SigmaH = -100015,
		meNonPositive_SigmapH = -100016,
		meNonPositive_Ry = -100017,
		meNonPositive_Fy = -100018,
		meNonPositive_Fu = -100019,
		meNonPositive_Fy40 = -100020,
		meNonPositive_Fu40 = -100021,
		meNonPositive_R = -100022,
		meNonPositive_Rc = -100023,
		meNonPositive_SigmabH = -100024,
		meNonPositive_SigmahH = -100025,
		meNonPositive_Fit = -100026,
		meNonPositive_Fck = -100027,
		meNonPositive_GammaC = -100028,
		meNonPositive_Alfacc = -100029,
		meNonPositive_Fck_cube = -100030,
		meInvalid_MaterialType = -100031,
		meInvalid_NationalDesignCode = -100032,
		meNameAlreadyExists = -100033,
		meNonPositive_E005 = -100034,
		meNonPositive_Gmean = -100035,
		meNonPositive_fmk = -100036,
		meNonPositive_ft0k = -100037,
		meNonPositive_ft90k = -100038,
		meNonPositive_fc0k = -100039,
		meNonPositive_fc90kz = -100040,
		meNonPositive_fvkz = -100041,
		meNonPositive_GammaM = -100042,
		meNonPositive_fc90ky = -100043,
		meNonPositive_fvky = -100044,
		meNonPositive_s = -100045,
		meErrorAdding = -100046,
		meNonPositive_GrmeanGmeanRatio = -100047,
		meNonPositive_frk = -100048,
		meNonPositive_kcr = -100049,
		/// <summary>
		/// meNonPositive_GammaV, at -100050, is the lowest code in this enum.
		/// </summary>
		meNonPositive_GammaV = -100050
	}
}

/*
 * Lists national design codes with implicit values, except ndcRomanian_STAS = 4, which skips 3.
 * Later members count on from there, so ndcDutch_NEN is 5 and ndcEuroCode_UNE is 30.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("73B8749E-91FC-47C6-BACA-E96A60717352")]
	public enum ENationalDesignCode
	{
		ndcOther,
		ndcHungarian_MSZ,
		ndcEuroCode,
		ndcRomanian_STAS = 4,
		ndcDutch_NEN,
		ndcGerman_DIN1045_1,
		ndcSwiss_SIA26x,
		ndcEuroCode_GER,
		ndcItalian,
		ndcEuroCode_Austrian,
		ndcEuroCode_UK,
		ndcEuroCode_NL,
		ndcEuroCode_FIN,
		ndcEuroCode_HU,
		ndcEuroCode_RO,
		ndcEuroCode_CZ,
		ndcEuroCode_B,
		ndcEuroCode_PL,
		ndcEuroCode_DK,
		ndcEuroCode_S,
		ndcUS,
		ndcCA_NBCC,
		ndcCA_Ontario,
		ndcCA_Bridge,
		ndcEuroCode_SK,
		ndcEuroCode_LV,
		ndcEuroCode_NO,
		ndcEuroCode_GR,
		ndcEuroCode_NP,
		ndcEuroCode_UNE
	}
}

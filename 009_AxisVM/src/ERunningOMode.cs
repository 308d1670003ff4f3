 
/*
 * Holds the same two values as ERunningMode, 0 and 1, but has no Guid attribute and imports
 * nothing.
 */
namespace AxisVM
{
	public enum ERunningOMode
	{
		rmOneWay = 0,
		rmRoundTrip = 1
	}
}

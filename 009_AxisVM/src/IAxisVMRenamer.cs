/*
 * Imports a dual COM interface with three int-returning calls on an ERenamerTarget: SelRename with
 * a first index and name template, SelReset, and AllNameToUID.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("EACE9800-78DE-42C6-83C4-02D5CCB7533A")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMRenamer
	{
		[DispId(201)]
		int SelRename(ERenamerTarget Target, int FirstIndex, [MarshalAs(UnmanagedType.BStr)] [In()] string NameTemplate);
		[DispId(202)]
		int SelReset(ERenamerTarget Target);
		[DispId(203)]
		int AllNameToUID(ERenamerTarget Target);
	}
}

/*
 * Wraps a COM result-tree iterator whose members all run in the server. GetFirstNode,
 * GetFirstChild and GetNextSibling each return an int of the same type as the Index every member
 * takes, so each result can be passed back in to keep walking the tree.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    
    
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("6667C1A9-BE6C-49F3-94C2-FE5E26255CDE")]
    [ComImport()]
    public class AxisVMResultTreeIteratorClass : IAxisVMResultTreeIterator, AxisVMResultTreeIterator {

        [DispId(1)]
        public virtual extern int GetFirstNode();

        [DispId(2)]
        public virtual extern int GetNextSibling([In()] int Index);

        [DispId(3)]
        public virtual extern int GetFirstChild([In()] int Index);

        [DispId(4)]
        public virtual extern ELongBoolean HasChildren([In()] int Index);

        /// <summary>
        /// This is a get_ method rather than a property because C# cannot declare a named property
        /// that takes an argument. The RResultTreeIteratorRec struct comes back marshaled from the
        /// server.
        /// </summary>
        [DispId(6)]
        public virtual extern RResultTreeIteratorRec get_ResultRec([In()] int Index);
    }
}

// Stand-in for AxisVM's COM objects: creates the managed stand-ins (classes that derive from 009's ...Class types
// and override the members project code calls) without running a constructor, and the 1-based arrays they hand out.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Serialization;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public static class StandIn
    {
        /// <summary>A COM class cannot be constructed here, so no constructor or field initialiser runs: fields start empty.</summary>
        public static object New(Type type) => FormatterServices.GetUninitializedObject(type);
        public static T New<T>(Action<T> init = null) where T : class
        {
            var o = (T)New(typeof(T));
            init?.Invoke(o);
            return o;
        }

        /// <summary>A 1-based array, as AxisVM hands them out (the plug-ins loop 1 To UBound).</summary>
        public static Array Array1<T>(IList<T> items)
        {
            var a = Array.CreateInstance(typeof(T), new[] { items.Count }, new[] { 1 });
            for (int i = 0; i < items.Count; i++) a.SetValue(items[i], i + 1);
            return a;
        }

        /// <summary>The 1-based indexes of the selected items; no array when none is selected. Returns the count.</summary>
        public static int SelectedIds(IEnumerable<ItemData> items, out Array ids)
        {
            var sel = items.Select((x, i) => (x, i)).Where(p => p.x.Selected).Select(p => p.i + 1).ToList();
            ids = sel.Count > 0 ? Array1(sel) : null;
            return sel.Count;
        }

        public static int SelectAll(IEnumerable<ItemData> items, ELongBoolean select)
        {
            int n = 0;
            foreach (var x in items) { x.Selected = select != ELongBoolean.lbFalse; n++; }
            return n;
        }

        public static ELongBoolean Bool(bool b) => b ? ELongBoolean.lbTrue : ELongBoolean.lbFalse;
    }
}

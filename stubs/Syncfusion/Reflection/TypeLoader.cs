// Stand-in for Syncfusion.Reflection.TypeLoader (Syncfusion.Shared): a designer-time component
// that resolves types; at run time it does nothing.
using System.ComponentModel;

namespace Syncfusion.Reflection
{
    public class TypeLoader : Component
    {
        public TypeLoader() { }
        public TypeLoader(IContainer container) { container?.Add(this); }
    }
}

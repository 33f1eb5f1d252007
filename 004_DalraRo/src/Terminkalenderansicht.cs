/*
 * Declares the dispatch interface whose CoClass attribute makes new Terminkalenderansicht() in C#
 * create a TerminkalenderansichtClass.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("2F9D8AFC-A8B3-43EC-BFE0-C4DFC5F5D351")]
    [CoClass(typeof(TerminkalenderansichtClass))]
    public interface Terminkalenderansicht : ITerminkalenderansicht {
    }
}

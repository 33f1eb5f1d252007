/*
 * Declares the dispatch interface whose CoClass mapping turns new Terminressourcengruppe() in C#
 * into a TerminressourcengruppeClass instance.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [Guid("EAF2F7C9-701C-4E37-B13C-7B68BCB8394E")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [CoClass(typeof(TerminressourcengruppeClass))]
    [ComImport]
    public interface Terminressourcengruppe : ITerminressourcengruppe {
    }
}

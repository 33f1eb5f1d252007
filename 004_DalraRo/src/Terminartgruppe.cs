/*
 * Declares the dispatch interface that C# code instantiates with new, which creates a
 * TerminartgruppeClass object instead.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("BA3FA22F-F307-43F5-B895-726A2DEC6972")]
    [CoClass(typeof(TerminartgruppeClass))]
    public interface Terminartgruppe : ITerminartgruppe {
    }
}

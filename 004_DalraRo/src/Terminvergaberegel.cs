/*
 * Declares the dispatch interface that lets new Terminvergaberegel() in C# construct a
 * TerminvergaberegelClass through its CoClass attribute.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [Guid("190C94B7-5FBC-4524-B540-E0D11A9D1CFD")]
    [CoClass(typeof(TerminvergaberegelClass))]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Terminvergaberegel : ITerminvergaberegel {
    }
}

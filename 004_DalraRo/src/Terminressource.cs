/*
 * Declares the dispatch interface that lets C# code write new Terminressource() to create a
 * TerminressourceClass.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("77AA2AFA-5557-4F04-B651-97F85DF0DD54")]
    [CoClass(typeof(TerminressourceClass))]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Terminressource : ITerminressource {
    }
}

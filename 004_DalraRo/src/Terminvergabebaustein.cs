/*
 * Declares the dispatch interface that C# maps, through CoClass, to TerminvergabebausteinClass
 * when code writes new Terminvergabebaustein().
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    [CoClass(typeof(TerminvergabebausteinClass))]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("42C9832B-9FE5-42C7-B9E9-3DD222354A16")]
    [ComImport]
    public interface Terminvergabebaustein : ITerminvergabebaustein {
    }
}

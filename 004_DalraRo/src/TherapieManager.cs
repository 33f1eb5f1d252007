/*
 * Wraps ITherapieManager as a creatable dual interface, so new TherapieManager() builds a
 * TherapieManagerClass through its CoClass attribute.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [Guid("B4C1CD6F-AC9F-4FE9-B17A-41B6109F7BEF"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), ComImport, DefaultMember("Caption"), CoClass(typeof(TherapieManagerClass))]
    public interface TherapieManager : ITherapieManager
    {
    }
}

/*
 * Declares the interface that callers create objects through, where CoClass maps new
 * Umsatzeintrag() to UmsatzeintragClass and Caption is the default member.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [DefaultMember("Caption"), Guid("F907DAAD-69B1-4CF8-8B7C-57149C29F071"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), CoClass(typeof(UmsatzeintragClass)), ComImport]
    public interface Umsatzeintrag : IUmsatzeintrag
    {
    }
}

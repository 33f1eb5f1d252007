/*
 * Names the dual COM interface whose CoClass attribute makes new Therapie() create TherapieClass,
 * with Caption as its default member.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [DefaultMember("Caption"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), CoClass(typeof(TherapieClass)), ComImport, Guid("B88AC638-5FE7-423A-956A-32A8376587C3")]
    public interface Therapie : ITherapie
    {
    }
}

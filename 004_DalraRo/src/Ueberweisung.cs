/*
 * Dual COM interface over IUeberweisung, where the CoClass attribute turns new Ueberweisung() into
 * creation of an UeberweisungClass object.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [CoClass(typeof(UeberweisungClass)), Guid("A10D601E-D496-11D1-9477-0040055DBCBC"), DefaultMember("Caption"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Ueberweisung : IUeberweisung
    {
    }
}

/*
 * Exposes IUhrzeitbereich under this name, and its CoClass attribute makes new Uhrzeitbereich()
 * create an UhrzeitbereichClass COM object.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [DefaultMember("Caption"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), CoClass(typeof(UhrzeitbereichClass)), Guid("8414AA01-88E6-4B33-8F5F-4760472FA495"), ComImport]
    public interface Uhrzeitbereich : IUhrzeitbereich
    {
    }
}

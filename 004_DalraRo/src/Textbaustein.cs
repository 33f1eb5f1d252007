/*
 * Declares the dual COM interface for this object, and its CoClass attribute makes new
 * Textbaustein() create a TextbausteinClass instance.
 */
namespace DalraRo
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [CoClass(typeof(TextbausteinClass))]
    [ComImport, DefaultMember("Caption"), Guid("0B3E341C-9816-4473-8C61-901E395AF829"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Textbaustein : ITextbaustein
    {
    }
}

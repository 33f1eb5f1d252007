// Stand-in for the Windows Scripting Runtime type library. 004_DalraRo returns Scripting.Dictionary
// from some COM calls and calls no member on it, so only the type is declared.
namespace Scripting
{
    public interface Dictionary { }
}

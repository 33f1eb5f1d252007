using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[assembly: AssemblyTrademark("")]
[assembly: Guid("9804BFD5-8BC2-42F4-9759-71917111CA17")]
[assembly: ImportedFromTypeLib("DalraRo")]
[assembly: TypeLibVersion(1, 0)]

/*
 * Assembly attributes of the component. The host reaches the classes over COM, so the assembly
 * is COM-visible; the classes that the host must not see (fProgress) say ComVisible(false).
 */
using System.Reflection;
using System.Runtime.InteropServices;

[assembly: AssemblyTitle("TALDERA")]
[assembly: AssemblyDescription("")]
[assembly: AssemblyProduct("TALDERA")]
[assembly: ComVisible(true)]
[assembly: Guid("6a524366-137a-4afa-8855-392594d1c299")]
[assembly: AssemblyVersion("1.0.0.0")]
[assembly: AssemblyFileVersion("1.0.0.0")]

// Stand-in for the Windows Script Host object model (COM interop IWshRuntimeLibrary): compile-only.
// 010 SystemUtilities names only the type WshShell (in a using alias) and calls none of its members.
namespace IWshRuntimeLibrary
{
    public class WshShell
    {
    }
}

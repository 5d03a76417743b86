// Stand-in for the ADODB interop types that the grid libraries name (ADO's Recordset and Errors).
// No registry serves ADODB and there is no COM here: these are the types alone, for the build.
namespace ADODB
{
    public interface Recordset { }

    public interface Errors { }
}

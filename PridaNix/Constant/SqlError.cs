/*
 * Names SqlException error numbers; any other number casts to an unnamed value.
 */
namespace PridaNix.Constant
{
    public enum SqlError
    {
        Success = 0,
        InvalidSAPassword = 18456,
        ServiceStop = 0x0002,
    }
}

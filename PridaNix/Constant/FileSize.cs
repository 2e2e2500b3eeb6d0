/*
 * Holds a single long size constant named for the Nornevel file.
 */
namespace PridaNix.Constant
{
    static class FileSize
    {
        public static long NORNEVEL_FILE_SIZE = 2000000000;
    }
}

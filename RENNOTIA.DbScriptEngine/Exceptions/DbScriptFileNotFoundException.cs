/*
 * Thrown by ExtractScripts when the script archive file does not exist.
 */
using System;

namespace RENNOTIA.DbScriptEngine.Exceptions
{
    internal class DbScriptFileNotFoundException : Exception
    {
    }
}

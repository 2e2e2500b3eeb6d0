/*
 * Thrown by UpdateDatabase in place of any failure during an update.
 */
using System;

namespace RENNOTIA.DbScriptEngine.Exceptions
{
    internal class DbScriptUpdateException : Exception
    {
    }
}

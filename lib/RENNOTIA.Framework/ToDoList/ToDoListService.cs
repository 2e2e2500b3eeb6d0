/*
 * Keeps a static, process-wide list of to-do sheet types that components add to and the shell
 * reads.
 */
using System;
using System.Collections.Generic;

namespace RENNOTIA.Framework.ToDoList
{
    public class ToDoInfo
    {
        public ToDoInfo(Type sheetType) { SheetType = sheetType; }
        public Type SheetType { get; private set; }
    }

    /// <summary>The review sheets that components give for the to-do list.</summary>
    public static class ToDoListService
    {
        static readonly List<ToDoInfo> sheets = new List<ToDoInfo>();
        public static void AddToDoSheet(Type sheetType) { sheets.Add(new ToDoInfo(sheetType)); }
        /// <summary>
        /// Returns a copy, so callers cannot change the registry. Duplicate sheet types are kept.
        /// </summary>
        public static List<ToDoInfo> GetToDoSheets() { return new List<ToDoInfo>(sheets); }
    }
}

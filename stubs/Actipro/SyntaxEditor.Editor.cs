// Stand-in for Actipro SyntaxEditor: the event-argument and option types the simulation editor names.
using System;

namespace ActiproSoftware.SyntaxEditor
{
    public class KeyTypedEventArgs : EventArgs { public char KeyChar { get; set; } }
    public class DocumentModificationEventArgs : EventArgs { }
    public class FindReplaceOptions { public string FindText { get; set; } }
}

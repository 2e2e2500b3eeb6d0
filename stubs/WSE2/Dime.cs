// Stand-in for WSE 2.0's DIME attachment collection (Microsoft.Web.Services2.Dime) and the Messaging namespace.
namespace Microsoft.Web.Services2.Dime
{
    public class DimeAttachmentCollection : System.Collections.CollectionBase
    {
    }
}

namespace Microsoft.Web.Services2.Messaging
{
    internal static class Namespace { }
}

namespace RENNOTIA.Framework.Service
{
    /// <summary>The base of the components' services.</summary>
    public class BaseService { }
}

using RENNOTIA.Framework.Common;

namespace RENNOTIA.Framework.Business
{
    public interface IBaseBusiness<TDs> where TDs : BaseDataSet { }

    /// <summary>A business class over its data access object.</summary>
    public class BaseBusiness<TDs, TDao> : IBaseBusiness<TDs> where TDs : BaseDataSet where TDao : new()
    {
        TDao dao;
        protected TDao DAO { get { if (dao == null) dao = new TDao(); return dao; } }
    }
}

using System;
using System.Windows.Forms;

namespace RENNOTIA.Framework.Configuration
{
    /// <summary>A page of the settings host: the host orders pages by OrderInSetting (-1 = not shown) and calls InitializeUI once.</summary>
    public class SgConfigurationControl : UserControl
    {
        object presenter;

        public virtual int OrderInSetting { get { return 0; } }
        public virtual string TitleEnglish { get { return Name; } }
        public virtual string TitlePersian { get { return Name; } }
        public virtual bool ReadOnly { get { return false; } }

        /// <summary>A read-only page shows its values but takes no edits.</summary>
        public virtual void InitializeUI()
        {
            foreach (Control control in Controls) control.Enabled = !ReadOnly;
        }

        /// <summary>The page's presenter, made once for this page with the page as its view.</summary>
        protected T GetCurrentPresenter<T>()
        {
            if (presenter == null) presenter = Activator.CreateInstance(typeof(T), this);
            return (T)presenter;
        }
    }
}

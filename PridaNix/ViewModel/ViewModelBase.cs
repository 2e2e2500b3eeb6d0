/*
 * Base for view models that exposes the language state held in LocalizeHelper: the current
 * language, its string table, the available languages and the layout directions derived from it.
 * Setting CurrentLanguage writes through to LocalizeHelper. It then raises change notifications
 * for the language, the string table and both direction properties, and finally raises
 * FLowDirectionChanged. Views bound to these properties therefore redraw their text and direction
 * from one assignment.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using GalaSoft.MvvmLight;
using PridaNix.Utillities;

namespace PridaNix.ViewModel
{
    public class ViewModelBase:INotifyPropertyChanged 
    {
        protected static Dictionary<Language, Dictionary<string, string>> LocalizeString { get { return LocalizeHelper.LocalizedString; } }
        public event PropertyChangedEventHandler PropertyChanged;
        protected virtual void OnPropertyChanged(string propertyName)
        {
            if (this.PropertyChanged != null)
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
          
        }
        public event System.EventHandler FLowDirectionChanged;

        #region Culture Localization

        public virtual Language CurrentLanguage
        {
            get
            {
                return LocalizeHelper.CurrentLanguage;
            }
            set
            {
                // The helper is updated before the notifications, so handlers that read
                // CurrentCultureLocalizedString or FlowDirection already see the new language.
                LocalizeHelper.CurrentLanguage = value;
                this.OnPropertyChanged("CurrentLanguage");
                this.OnPropertyChanged("CurrentCultureLocalizedString");
                this.OnPropertyChanged("FlowDirection");
                this.OnPropertyChanged("ActionFlowDirection");
                if (this.FLowDirectionChanged != null)
                {
                    this.FLowDirectionChanged(this, EventArgs.Empty);
                }
            }
        }

        public Dictionary<string, string> CurrentCultureLocalizedString
        {
            get
            {
                return LocalizeHelper.CurrentCulturLocalizedString;
            }
        }
        public List<Language> Languages
        {
            // A new list is built on each read, in the dictionary's key order.
            get { return LocalizeString.Keys.ToList(); }
        }
        #endregion
        /// <summary>
        /// This plain auto-property raises no PropertyChanged when it is assigned.
        /// </summary>
        public LaunchAction LaunchAction { get; set; }

        public System.Windows.FlowDirection FlowDirection
        {
            get
            {
                if (this.CurrentLanguage.IsRightToLeft)
                {
                    return System.Windows.FlowDirection.RightToLeft;
                }
                return System.Windows.FlowDirection.LeftToRight;
            }

        }
        /// <summary>
        /// This mirrors FlowDirection: a right-to-left language gives LeftToRight here, and any
        /// other language gives RightToLeft.
        /// </summary>
        public System.Windows.FlowDirection ActionFlowDirection
        {
            get
            {
                if (this.CurrentLanguage.IsRightToLeft)
                {
                    return System.Windows.FlowDirection.LeftToRight;
                }
                return System.Windows.FlowDirection.RightToLeft;
            }

        }
    }
}

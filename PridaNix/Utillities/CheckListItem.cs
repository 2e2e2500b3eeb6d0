/*
 * Holds one checkable list entry, a text and a checked flag. Each setter stores the value and then
 * raises PropertyChanged with that property's name, so a bound view can refresh.
 */
namespace PridaNix.Utillities
{
    public class CheckListItem : System.ComponentModel.INotifyPropertyChanged
    {
        private bool _isChecked;
        private string _text;

        public bool IsChecked
        {
            get
            {
                return this._isChecked;
            }
            set
            {
                // The event fires on every assignment, even when the value is unchanged. With no
                // subscribers, the null check skips raising it.
                this._isChecked = value;
                if (this.PropertyChanged != null)
                    this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs("IsChecked"));
            }
        }

        public string Text
        {
            get
            {
                return this._text;
            }
            set
            {
                this._text = value;
                if (this.PropertyChanged != null)
                    this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs("Text"));

            }
        }

        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
    }
}

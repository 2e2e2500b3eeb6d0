/*
 * Holds the page currently shown in the help view and reports each change of it through
 * PropertyChanged, so a view bound to CurrentPage can swap its content.
 */
namespace PridaNix.ViewModel.Help
{
    class MainHelpViewModel:System.ComponentModel.INotifyPropertyChanged 
    {
        private ViewModelBase _currentPage;

        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        protected virtual void OnPropertyChanged(string propertyName)
        {
            if (PropertyChanged != null)
                this.PropertyChanged(this,new System.ComponentModel.PropertyChangedEventArgs(propertyName));
        }

        public ViewModelBase CurrentPage
        {
            get
            {
                return _currentPage;
            }
            set
            {
                // Notification is raised even when the same page is assigned again, and null is
                // reported like any other value.
                _currentPage = value;
                this.OnPropertyChanged("CurrentPage");
            }
        }
    }
}

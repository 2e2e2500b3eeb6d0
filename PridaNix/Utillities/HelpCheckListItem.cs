/*
 * Adds a help command, a button visibility and a status code to a check list item. One call sets
 * these together with the item's text and check state.
 */
using System.Windows;
using System.Windows.Input;

namespace PridaNix.Utillities
{
    public class HelpCheckListItem : CheckListItem
    {
        public ICommand HelpClick { get; set; }
        public Visibility ButtonVisibility { get; set; }
        public int StatusCode { get; set; }
        public void SetCheckListItem(Visibility buttonVisibilty, string text, bool isChecked, int statusCode)
        {
            this.ButtonVisibility = buttonVisibilty;
            Text = text;
            IsChecked = isChecked;
            StatusCode = statusCode;
        }
    }
}

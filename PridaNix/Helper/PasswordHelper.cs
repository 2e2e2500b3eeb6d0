/*
 * Lets a WPF PasswordBox take part in data binding through an attached Password property, since
 * PasswordBox.Password is not a dependency property. Setting Attach to true subscribes
 * PasswordChanged, which copies what the user types into Password. A new Password value from a
 * binding is written back into the box. The private IsUpdating flag marks copies that came from
 * the box, so they are not written back. The handler is unsubscribed while the box is written, so
 * a write does not loop back.
 */
using System.Windows;
using System.Windows.Controls;

namespace PridaNix.Helper
{
    public static class PasswordHelper
    {        
        public static readonly DependencyProperty PasswordProperty =
            DependencyProperty.RegisterAttached("Password",
                typeof(string), typeof(PasswordHelper),
                new FrameworkPropertyMetadata(string.Empty,
                    OnPasswordPropertyChanged));

        public static readonly DependencyProperty AttachProperty =
            DependencyProperty.RegisterAttached("Attach",
                typeof(bool), typeof(PasswordHelper), new PropertyMetadata(false, Attach));

        /// <summary>
        /// True only while PasswordChanged is copying the box's text into Password.
        /// </summary>
        private static readonly DependencyProperty IsUpdatingProperty =
           DependencyProperty.RegisterAttached("IsUpdating", typeof(bool),
           typeof(PasswordHelper));

        public static void SetAttach(DependencyObject dp, bool value)
        {
            dp.SetValue(AttachProperty, value);
        }

        public static bool GetAttach(DependencyObject dp)
        {
            return (bool)dp.GetValue(AttachProperty);
        }

        public static string GetPassword(DependencyObject dp)
        {
            return (string)dp.GetValue(PasswordProperty);
        }

        public static void SetPassword(DependencyObject dp, string value)
        {
            dp.SetValue(PasswordProperty, value);
        }

        private static bool GetIsUpdating(DependencyObject dp)
        {
            return (bool)dp.GetValue(IsUpdatingProperty);
        }

        private static void SetIsUpdating(DependencyObject dp, bool value)
        {
            dp.SetValue(IsUpdatingProperty, value);
        }

        private static void OnPasswordPropertyChanged(DependencyObject sender,
          DependencyPropertyChangedEventArgs e)
        {
            var passwordBox = (PasswordBox)sender;
            // Unsubscribing first keeps the assignment below from raising PasswordChanged and
            // feeding the same value back into SetPassword.
            passwordBox.PasswordChanged -= PasswordChanged;

            // When the change came from the box itself, the box already holds this value, so it is
            // not assigned again.
            if (!GetIsUpdating(passwordBox))
            {
                passwordBox.Password = (string)e.NewValue;
            }
            passwordBox.PasswordChanged += PasswordChanged;
        }

        private static void Attach(DependencyObject sender,
            DependencyPropertyChangedEventArgs e)
        {
            // Targets that are not a PasswordBox are ignored.
            var passwordBox = sender as PasswordBox;

            if (passwordBox == null)
                return;

            // A true old value means Attach added the handler earlier, so it is removed before the
            // new value decides whether to add it, keeping at most one subscription.
            if ((bool)e.OldValue)
            {
                passwordBox.PasswordChanged -= PasswordChanged;
            }

            if ((bool)e.NewValue)
            {
                passwordBox.PasswordChanged += PasswordChanged;
            }
        }

        private static void PasswordChanged(object sender, RoutedEventArgs e)
        {

            var passwordBox = sender as PasswordBox;

            // The flag brackets SetPassword because OnPasswordPropertyChanged runs synchronously
            // inside that call and must leave the box untouched.
            SetIsUpdating(passwordBox, true);
            SetPassword(passwordBox, passwordBox.Password);
            SetIsUpdating(passwordBox, false);
        }

    }
}

/*
 * Bindable state for the game list page. IsBusy is its only property that raises change notices,
 * and both the refresh command and the page appearing just clear it.
 */
using System.ComponentModel;
using System.Windows.Input;
using Xamarin.Forms;

namespace HangMan.ViewModels
{
    public class ItemsViewModel : INotifyPropertyChanged
    {
        bool isBusy;

        public ItemsViewModel()
        {
            // The game has nothing to load: a pull on the RefreshView just ends.
            LoadItemsCommand = new Command(() => IsBusy = false);
        }

        public event PropertyChangedEventHandler PropertyChanged;

        public string Title { get; } = "HangMan";

        public ICommand LoadItemsCommand { get; }

        public bool IsBusy
        {
            get => isBusy;
            // Raises PropertyChanged even when the value is unchanged, so a bound RefreshView is
            // told each time it is set to false.
            set
            {
                isBusy = value;
                PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(nameof(IsBusy)));
            }
        }

        public void OnAppearing()
        {
            IsBusy = false;
        }
    }
}

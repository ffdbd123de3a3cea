using System;
using System.Windows.Input;
using Xamarin.Forms;

namespace HangMan.ViewModels
{
    public class AboutViewModel
    {
        public string Title { get; } = "About";

        // The platform opens the address that the page shows.
        public ICommand OpenWebCommand { get; } = new Command(() => Device.OpenUri(new Uri("https://www.hangman-studio.example")));
    }
}

/*
 * Registers the item page routes, then reads the current culture to set a two-letter uppercase
 * language code and retitle the game and about tabs for French or Spanish.
 */
using System;
using System.Globalization;
using HangMan.Views;
using Xamarin.Forms;

namespace HangMan
{
    public partial class AppShell : Xamarin.Forms.Shell
    {
        /// <summary>
        /// Holds "EN" until the constructor overwrites it from the current culture.
        /// </summary>
        public static string _slanguage = "EN";

        public AppShell()
        {
            InitializeComponent();
            Routing.RegisterRoute(nameof(ItemDetailPage), typeof(ItemDetailPage));
            Routing.RegisterRoute(nameof(NewItemPage), typeof(NewItemPage));

            // For example, culture "fr-CA" gives "FR".
            _slanguage = CultureInfo.CurrentCulture.ToString().Substring(0, 2).ToUpper();
            switch (_slanguage)
            {
                case "FR":
                    MyGameShell.Title = "Jeu";
                    MyAboutShell.Title = "A propos";
                    break;
                case "ES":
                    MyGameShell.Title = "Juego";
                    MyAboutShell.Title = "A proposito";
                    break;
            }
        }

        private async void OnMenuItemClicked(object sender, EventArgs e)
        {
            // The leading "//" makes this an absolute route.
            await Shell.Current.GoToAsync("//LoginPage");
        }
    }
}

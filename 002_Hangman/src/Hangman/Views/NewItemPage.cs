using Xamarin.Forms;

namespace HangMan.Views
{
    // AppShell registers a route for it; nothing navigates there yet.
    public class NewItemPage : ContentPage
    {
    }
}

// Stand-in for the Android device and its launcher: starts the activity marked MainLauncher, as
// Android does, and plays the renderers' part as text. It shows the current page (its title and
// each named Label, Entry, Image, Button and RadioButton), prints and answers each alert, reports
// an opened address, and takes the user's actions, one a line:
//   go TITLE       go to the flyout item with that title
//   tap NAME       tap the named Button or RadioButton
//   type LETTERS   type each letter into the page's Entry
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using Android.App;
using Xamarin.Forms;
using Xamarin.Forms.Internals;
using Xamarin.Forms.Platform.Android;

namespace HangMan.Droid
{
    public class Launcher
    {
        readonly TextWriter output;

        public Launcher(TextWriter output)
        {
            this.output = output;
        }

        public Page Page { get; private set; }

        public static void Main()
        {
            var launcher = new Launcher(Console.Out);
            launcher.Start();
            string line;
            while ((line = Console.ReadLine()) != null)
                launcher.Do(line);
        }

        public void Start()
        {
            FormsAppCompatActivity.Launcher = this;
            MessagingCenter.Subscribe<Page, AlertArguments>(this, "Xamarin.SendAlert", (page, alert) =>
            {
                output.WriteLine($"[alert] {alert.Title}: {alert.Message} [{alert.Cancel}]");
                alert.SetResult(false);
            });
            Type main = typeof(Launcher).Assembly.GetTypes().Single(t => t.GetCustomAttribute<ActivityAttribute>()?.MainLauncher == true);
            var activity = Activator.CreateInstance(main);
            main.GetMethod("OnCreate", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(activity, new object[] { new Android.OS.Bundle() });
        }

        internal void Load(Xamarin.Forms.Application application)
        {
            ShowContent();
            Shell.Current.SendAppearing();
            Show();
        }

        internal void Opened(Uri uri) => output.WriteLine("[opened] " + uri);

        void ShowContent()
        {
            Page = ((IShellContentController)Shell.Current.CurrentItem.CurrentItem.CurrentItem).GetOrCreateContent();
            Page.IsPlatformEnabled = true;
        }

        public void Do(string line)
        {
            string[] words = line.Trim().Split(' ', 2);
            string argument = words.Length > 1 ? words[1] : "";
            var named = Named();
            ShellItem item = Shell.Current.Items.FirstOrDefault(i => i.Title == argument);
            Element tapped = named.FirstOrDefault(e => e.Key == argument).Value;
            switch (words[0])
            {
                case "go" when item != null:
                    Shell.Current.CurrentItem = item;
                    ShowContent();
                    break;
                case "tap" when tapped is RadioButton radio:
                    radio.IsChecked = true;
                    break;
                case "tap" when tapped is Button button:
                    ((IButtonController)button).SendClicked();
                    break;
                case "type" when named.Select(e => e.Value).OfType<Entry>().FirstOrDefault() is Entry entry:
                    foreach (char letter in argument)
                        if (entry.IsEnabled)
                            entry.Text = letter.ToString();
                    break;
                default:
                    output.WriteLine("? go TITLE | tap NAME | type LETTERS");
                    return;
            }
            Show();
        }

        /// <summary>The page's named elements, in the order of its XAML.</summary>
        (string Key, Element Value)[] Named() => Page.GetType()
            .GetFields(BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.DeclaredOnly)
            .Where(f => typeof(Element).IsAssignableFrom(f.FieldType))
            .Select(f => (f.Name, (Element)f.GetValue(Page))).ToArray();

        public void Show()
        {
            output.WriteLine("== " + string.Join(" | ", Shell.Current.Items.Select(i => i == Shell.Current.CurrentItem ? "[" + i.Title + "]" : i.Title)));
            output.WriteLine("# " + Page.Title);
            foreach (var (name, element) in Named())
            {
                string state = element switch
                {
                    Label label => label.Text ?? label.FormattedText?.ToString(),
                    Entry entry => "[" + entry.Text + "]" + (entry.IsEnabled ? "" : " disabled"),
                    Image image => (image.Source as FileImageSource)?.File,
                    RadioButton radio => (radio.IsChecked ? "(x) " : "( ) ") + radio.Content,
                    Button button => "<" + (button.Text ?? (button.ImageSource as FileImageSource)?.File) + ">",
                    _ => null,
                };
                if (state != null)
                    output.WriteLine($"{name}: {state}");
            }
        }
    }
}

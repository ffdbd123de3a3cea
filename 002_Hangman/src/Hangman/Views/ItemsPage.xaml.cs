/*
 * Runs a hangman game page that loads a word list, picks a random word, shows it masked with
 * dashes and takes one letter at a time. On appearing, a list is chosen by AboutPage.MyDico() and
 * loaded from an Android asset into MyDico. OnRefreshClicked then starts a round from that list.
 * OnEntryTextChanged reveals matching positions in MyMot, advances the hanging picture on a miss,
 * and ends the round on a full reveal or the tenth miss. The fields m_sMotATrouver, m_iCompteur
 * and m_MaxLigne carry round state between handlers, so ChargeDico must run before
 * OnRefreshClicked, and that before any letter is handled.
 */
using System;
using System.Threading.Tasks;
using Android.App;
using Xamarin.Forms;
using HangMan.ViewModels;
using System.IO;

namespace HangMan.Views
{
    public partial class ItemsPage : ContentPage
    {
        ItemsViewModel _viewModel;
        /// <summary>
        /// Capacity is fixed at 370000 in the constructor; ChargeDico fills entries from index 1 up
        /// to m_MaxLigne - 1 and leaves index 0 unfilled.
        /// </summary>
        public string[] MyDico;   // le dictionnaire

        /// <summary>
        /// Count of pieces from the last split, used as the exclusive upper bound of the random
        /// pick.
        /// </summary>
        private int m_MaxLigne;
        private String m_sMotATrouver;
        /// <summary>
        /// Wrong guesses in the current round, reset by OnRefreshClicked; the round is lost once it
        /// exceeds 9.
        /// </summary>
        private Int32 m_iCompteur;
        private String m_sGagne;
        private String m_sPerdu;

        public ItemsPage()
        {
            MyDico = new String[370000];
            m_sMotATrouver = "";
            m_sGagne = "Win";
            m_sPerdu = "Loose";

            InitializeComponent();

            BindingContext = _viewModel = new ItemsViewModel();
            // Any language code other than FR or ES keeps the English messages set above.
            switch (AppShell._slanguage)
            {
                case "FR":
                    m_sPerdu = "Perdu";
                    m_sGagne = "Gagné";
                    break;
                case "ES":
                    m_sPerdu = "Perdió";
                    m_sGagne = "Ganado";
                    break;
                default:
                    break;
            }
        }

        protected override void OnAppearing()
        {
            base.OnAppearing();

            _viewModel.OnAppearing();

            Int32 iDico;
            iDico = AboutPage.MyDico();
            // The list must be loaded before the refresh below, which reads MyDico and m_MaxLigne.
            ChargeDico(iDico);

            // rafraichit la page
            OnRefreshClicked(null,null);
        }

        public void ChargeDico(Int32 iDico)
        {
            string resource_Name;

            // An index outside 0 to 4 falls through to the default and keeps the English list.
            resource_Name = "English.txt";
            switch (iDico)
            {
                case 0:
                    resource_Name = "France.txt";
                    break;
                case 1:
                    resource_Name = "English.txt";
                    break;
                case 2:
                    resource_Name = "Spain.txt";
                    break;
                case 3:
                    resource_Name = "Chineese.txt";
                    break;
                case 4:
                    resource_Name = "DicoLatin.txt";
                    break;
                default:
                    break;
            }

            // Wipes words from a previously loaded list before the new file is read.
            System.Array.Clear(MyDico, 0, (MyDico.Length) - 1);

            global::Android.Content.Res.AssetManager assets = global::Android.App.Application.Context.Assets;
            String sText = "";
            using (StreamReader sr = new StreamReader(assets.Open(resource_Name)))
            {
                sText = sr.ReadToEnd();
                sr.Close();//Let's close it as we don't need it anymore.
            }

            String[] sSplitResults = sText.Split('\n');
            // Starting at 1 skips the first line of the file; each word keeps its line index and
            // is uppercased so it matches the uppercased input.
            for (Int32 i=1;i< sSplitResults.Length;i++)
            {
                MyDico[i] = sSplitResults[i].ToUpper();
            }
            // For example, a file that splits into 5 pieces gives m_MaxLigne 5, with words stored
            // at indexes 1 to 4.
            m_MaxLigne = sSplitResults.Length;
        }

        public async void OnRefreshClicked(object sender, EventArgs args)
        {
            Random r = new Random();
            Int32 iChoix;
            // The upper bound of Next is exclusive, so with m_MaxLigne 5 the pick is 1, 2, 3 or 4,
            // exactly the filled entries.
            iChoix = r.Next(1, m_MaxLigne);
            m_sMotATrouver = MyDico[iChoix];
            MyMot.Text = "";
            MySaisie.Text = "";
            MyPendu.Source = "detail_farwest.png";
            m_iCompteur = 0;
            // Spaces stay visible and every other character becomes a dash, so MyMot.Text has the
            // word's length, which the letter handler relies on when indexing myLetters.
            for (Int32 i=0;i<m_sMotATrouver.Length;i++)
            {
                if (m_sMotATrouver[i] == ' ')
                    MyMot.Text += " ";
                else
                    MyMot.Text += "-";
            }

            // réactive l'entry box
            MyEntry.IsEnabled = true;
            MyEntry.Focus();
            await Task.Delay(100);
        }
        private async void OnEntryTextChanged(object sender, TextChangedEventArgs args)
        {
            Boolean bFind=false;

            // Resetting the Entry text to empty further down raises this event again; this check
            // makes that second call do nothing.
            if (!string.IsNullOrWhiteSpace(args.NewTextValue))
            {
                // si lettre, accentuée ou non
                if (Char.IsLetter(args.NewTextValue[0]))
                {
                    // on balaye le mot à trouver
                    Char[] myLetters;
                    myLetters = MyMot.Text.ToCharArray();
                    for (Int32 i=0;i<m_sMotATrouver.Length;i++)
                    {
                        // Only the first character of the new text is compared, uppercased like
                        // the stored word.
                        if (m_sMotATrouver[i] == args.NewTextValue.ToUpper()[0])
                        {
                            myLetters[i] = args.NewTextValue.ToUpper()[0];
                            bFind = true;
                        }
                    }
                    if (!bFind)
                    {
                        // la lettre n'existe pas on met à jour le diagramme
                        m_iCompteur++;
                        // The picture number equals the miss count; past 10 the picture stays
                        // unchanged.
                        switch (m_iCompteur)
                        {
                            case 1:
                                MyPendu.Source = "position1.png";
                                break;
                            case 2:
                                MyPendu.Source = "position2.png";
                                break;
                            case 3:
                                MyPendu.Source = "position3.png";
                                break;
                            case 4:
                                MyPendu.Source = "position4.png";
                                break;
                            case 5:
                                MyPendu.Source = "position5.png";
                                break;
                            case 6:
                                MyPendu.Source = "position6.png";
                                break;
                            case 7:
                                MyPendu.Source = "position7.png";
                                break;
                            case 8:
                                MyPendu.Source = "position8.png";
                                break;
                            case 9:
                                MyPendu.Source = "position9.png";
                                break;
                            case 10:
                                MyPendu.Source = "position10.png";
                                break;
                            default:
                                break;
                        }
                    }
                    MyMot.Text = new string(myLetters);
                    // A win is tested before a loss, and any dash left means a position is still
                    // hidden.
                    if (!MyMot.Text.Contains("-"))
                    {
                        // gagné
                        await this.DisplayAlert("HangMan", m_sGagne, "Ok");
                        // désactive l'entry box
                        MyEntry.IsEnabled = false;
                    }
                    else if (m_iCompteur > 9)
                    {
                        // perdu
                        await this.DisplayAlert("HangMan", m_sPerdu, "Ok");
                        // Reached on the tenth miss, since the counter then exceeds 9; the full
                        // word is shown in place of the mask.
                        MyMot.Text = m_sMotATrouver;
                        // désactive l'entry box
                        MyEntry.IsEnabled = false;
                    }

                    // affiche la lettre saisissable
                    MySaisie.Text += args.NewTextValue.ToUpper();
                    // reset the Entry's text
                    ((Entry)sender).Text = "";
                }
                else
                {
                    // A non-letter is discarded without counting as a miss.
                    MyEntry.Text = "";
                }
            }
        }
    }
}

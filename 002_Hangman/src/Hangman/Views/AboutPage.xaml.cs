/*
 * Shows the About page, translating its labels and title into French or Spanish according to
 * AppShell._slanguage, and keeps the user's dictionary choice as a static index that other code
 * reads through MyDico. The constructor resets that index to 0, so each new page starts on the
 * first dictionary until OnCheckChanged runs.
 */
namespace HangMan.Views
{
    using Xamarin.Forms;
    using Xamarin.Forms.Xaml;
    
    
    public partial class AboutPage : global::Xamarin.Forms.ContentPage
    {
        /// <summary>
        /// Shared by all instances: 0 French, 1 English, 2 Spanish, 3 Chinese, 4 Latin, as mapped
        /// in OnCheckChanged.
        /// </summary>
        public static int m_Dico;

        public AboutPage()
        {
            this.InitializeComponent();
            m_Dico = 0;
            this.Title = "About";

            // Any code other than FR or ES keeps the texts from the XAML and the English title set
            // just above.
            switch (AppShell._slanguage) 
            {
                case "FR":
                           isChineese.Content = "Chinois";
                           isEnglish.Content = "Anglais";
                           isFrench.Content = "Français";
                           isSpain.Content = "Espagnol";
                           isLatin.Content = "Latin";
                           MyButton.Text = "Apprendre plus";
                           MylbLearnMore.Text = "Apprendre plus ici";
                           MylbStart.Text     = "Commencez à jouer maintenannt";
                           MylbDico.Text      = "Choisissez votre dictionnaire";
                           this.Title = "A propos";
                           break;
                case "ES":
                           isChineese.Content = "Chino";
                           isEnglish.Content = "Inglés";
                           isFrench.Content = "Francés";
                           isSpain.Content = "Espanol";
                           isLatin.Content = "Latin";
                           MyButton.Text = "Aprende màs";
                           MylbLearnMore.Text = "Aprende más aquí";
                           MylbStart.Text     = "Empieza a jugar ahora";
                           MylbDico.Text      = "Elige tu diccionario";
                           this.Title = "A proposito";
                           break;
            }

        }

        public static int MyDico()
        {
            return(m_Dico);
        }

        /// <summary>
        /// Tests the controls in a fixed order, so if several are checked the later one wins (Latin
        /// over all). If none is checked, the previous index stays.
        /// </summary>
        void OnCheckChanged (object sender, Xamarin.Forms.CheckedChangedEventArgs e) 
        {
            if (isFrench.IsChecked) 
            {
                m_Dico = 0;
            }
            if (isEnglish.IsChecked) 
            {
                m_Dico = 1;
            }
            if (isSpain.IsChecked) 
            {
                m_Dico = 2;
            }
            if (isChineese.IsChecked) 
            {
                m_Dico = 3;
            }
            if (isLatin.IsChecked) 
            {
                m_Dico = 4;
            }
        }
    }
}

using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using HangMan.Droid;
using HangMan.Views;
using Xamarin.Forms;
using Xunit;

namespace Hangman.Tests
{
    /// <summary>The Forms app as the Android stand-in starts it from MainActivity, driven by typed actions.</summary>
    public class DroidAppTests
    {
        readonly StringWriter screen = new StringWriter();
        Launcher launcher;

        Launcher Start(string culture)
        {
            CultureInfo.CurrentCulture = new CultureInfo(culture);
            launcher = new Launcher(screen);
            launcher.Start();
            return launcher;
        }

        string Do(string line)
        {
            // Clears the buffer so each call returns only what that one action printed, any alert
            // included.
            screen.GetStringBuilder().Clear();
            launcher.Do(line);
            return screen.ToString();
        }

        T Named<T>(string name) => (T)launcher.Page.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(launcher.Page);

        string Picture => ((FileImageSource)Named<Image>("MyPendu").Source).File;

        string Word => (string)typeof(ItemsPage).GetField("m_sMotATrouver", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(launcher.Page);

        /// <summary>
        /// The first count letters of A to Z missing from the word, in alphabetical order.
        /// Misses(10) therefore extends Misses(9) by exactly one letter.
        /// </summary>
        string Misses(int count) => new string("ABCDEFGHIJKLMNOPQRSTUVWXYZ".Where(c => !Word.Contains(c)).Take(count).ToArray());

        [Theory]
        [InlineData("fr-FR", "== [A propos] | Jeu", "MylbStart: Commencez à jouer maintenannt", "isChineese: ( ) Chinois")]
        [InlineData("es-ES", "== [A proposito] | Juego", "MylbStart: Empieza a jugar ahora", "isChineese: ( ) Chino")]
        [InlineData("en-US", "== [About] | Game", "MylbStart: Start playing now", "isChineese: ( ) Chineese")]
        public void StartsOnAboutInTheLocalesLanguage(string culture, string flyout, string start, string chinese)
        {
            Start(culture);
            // The flyout line is printed first, with the current item, About, in brackets.
            Assert.StartsWith(flyout, screen.ToString());
            Assert.Contains(start, screen.ToString());
            Assert.Contains(chinese, screen.ToString());
            // French is the checked dictionary in every locale.
            Assert.Contains("isFrench: (x)", screen.ToString());
        }

        [Fact]
        public void LearnMoreOpensTheSite()
        {
            Start("en-US");
            Assert.Contains("[opened] https://www.hangman-studio.example/", Do("tap MyButton"));
        }

        [Fact]
        public void TheDictionaryChosenOnAboutIsLoadedWithoutItsFirstLine()
        {
            Start("en-US");
            Do("tap isLatin");
            Do("go Game");
            var page = (ItemsPage)launcher.Page;
            // Slot 0 is left null and AQUA fills slot 1; LATINA must not appear anywhere.
            Assert.Null(page.MyDico[0]);
            Assert.Equal("AQUA", page.MyDico[1]);
            Assert.Contains("CARPE DIEM", page.MyDico);
            Assert.DoesNotContain("LATINA", page.MyDico);
            // The mask has a dash for each character but keeps spaces, so a two-word entry such as
            // CARPE DIEM keeps its gap.
            Assert.Equal(new string(Word.Select(c => c == ' ' ? ' ' : '-').ToArray()), Named<Label>("MyMot").Text);
            Assert.True(Named<Entry>("MyEntry").IsEnabled);
        }

        [Fact]
        public void ALetterRevealsOrMovesThePictureAndOtherKeysAreRefused()
        {
            Start("en-US");
            Do("go Game");
            char hit = Word[0];
            // Typed in lower case yet matched against the upper-case word, and every occurrence is
            // revealed.
            Do("type " + char.ToLower(hit));
            Assert.Equal(Word.Count(c => c == hit), Named<Label>("MyMot").Text.Count(c => c == hit));
            // The digit is refused. The miss moves the picture to position1.png, the guesses label
            // lists letters in the order typed, hit first, and the entry is emptied after the
            // letters are accepted.
            Do("type 1" + Misses(1));
            Assert.Equal("position1.png", Picture);
            Assert.Equal(hit + Misses(1), Named<Label>("MySaisie").Text);
            Assert.Equal("", Named<Entry>("MyEntry").Text);
        }

        [Fact]
        public void FindingTheWordWins()
        {
            Start("es-ES");
            Do("go Juego");
            // Typing each distinct letter once is enough to win, and after the alert the entry is
            // disabled.
            Assert.Contains("[alert] HangMan: Ganado [Ok]", Do("type " + new string(Word.Where(char.IsLetter).Distinct().ToArray())));
            Assert.False(Named<Entry>("MyEntry").IsEnabled);
            // Filling every slot makes the next word ÁRBOL whatever index is drawn. Typing árbol
            // must still win, so a lower-case á has to match Á.
            System.Array.Fill(((ItemsPage)launcher.Page).MyDico, "ÁRBOL");
            Do("tap MyRefresh");
            Assert.Contains("[alert] HangMan: Ganado [Ok]", Do("type árbol"));
        }

        [Fact]
        public void TheTenthMissLosesAndNotBefore()
        {
            Start("fr-FR");
            Do("go Jeu");
            // Nine misses show position9.png with no alert. The tenth brings position10.png, the
            // Perdu alert, the full word and a disabled entry.
            Assert.DoesNotContain("[alert]", Do("type " + Misses(9)));
            Assert.Equal("position9.png", Picture);
            Assert.Contains("[alert] HangMan: Perdu [Ok]", Do("type " + Misses(10).Last()));
            Assert.Equal("position10.png", Picture);
            Assert.Equal(Word, Named<Label>("MyMot").Text);
            Assert.False(Named<Entry>("MyEntry").IsEnabled);
        }

        [Fact]
        public void RefreshStartsANewWord()
        {
            Start("en-US");
            Do("go Game");
            // Loses the round first, so Refresh is checked on a finished game: it must bring back
            // the start picture, a mask with no letters and an enabled entry.
            Do("type " + Misses(10));
            Do("tap MyRefresh");
            Assert.Equal("detail_farwest.png", Picture);
            Assert.DoesNotContain(Named<Label>("MyMot").Text, c => char.IsLetter(c));
            Assert.True(Named<Entry>("MyEntry").IsEnabled);
        }
    }
}

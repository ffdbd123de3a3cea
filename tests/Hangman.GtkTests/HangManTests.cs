/*
 * Drives the GTK# HangMan window through its real main loop. Play builds the game object
 * uninitialised and schedules the test steps as a GLib timeout. It then runs the constructor by
 * reflection, which stays in the loop until something quits it. Keys go in through GTK's test
 * helper, menu items are found by label in the window's menu bar, and the private HangManStage
 * field is read by reflection to check progress. A ten-second guard timeout ends any run that the
 * steps never quit.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Serialization;
using Gtk;
using Xunit;

namespace Hangman.GtkTests
{
    /// <summary>Runs the GTK# game as Main creates it; a timeout started before its main loop acts as the user.</summary>
    public class HangManTests
    {
        [DllImport("libgtk-x11-2.0.so.0")]
        static extern bool gtk_test_widget_send_key(IntPtr widget, uint keyval, int modifiers);
        [DllImport("libgdk-x11-2.0.so.0")]
        static extern IntPtr gdk_event_new(int type);

        HangMan game;
        Window window;
        bool timedOut;

        /// <summary>Starts the game; steps run once its window is up. The loop ends by the game's own
        /// quit, or after 10 s with timedOut set. Every window is destroyed afterwards.</summary>
        void Play(System.Action steps)
        {
            Exception error = null;
            // Allocating without a constructor first lets the steps closure and Stage reach the
            // same object while its constructor is still running the main loop.
            game = (HangMan)FormatterServices.GetUninitializedObject(typeof(HangMan));
            GLib.Timeout.Add(300, () =>
            {
                // Fires 300 ms after the loop starts. The window is looked up by title among all
                // toplevels, so exactly one window titled HangMan must exist.
                window = Window.ListToplevels().Single(w => w.Title == "HangMan");
                // A failing assertion is stored and the loop is quit, so Play can rethrow it once
                // the constructor returns. Returning false makes this a one-shot timeout.
                try { steps(); } catch (Exception e) { error = e; Application.Quit(); }
                return false;
            });
            // Guards against a hang: if nothing has quit after 10 s, it sets timedOut and quits.
            // It is removed once the loop returns, so it cannot fire during a later test.
            uint guard = GLib.Timeout.Add(10000, () => { timedOut = true; Application.Quit(); return false; });
            typeof(HangMan).GetConstructor(new[] { typeof(string[]) }).Invoke(game, new object[] { new string[0] });
            GLib.Source.Remove(guard);
            // Destroys every toplevel, dialogs included, so the next test's lookup by title finds
            // a single window.
            foreach (Window w in Window.ListToplevels()) w.Destroy();
            if (error != null) throw error;
        }

        int Stage => (int)typeof(HangMan).GetField("HangManStage", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(game);

        void Press(params Gdk.Key[] keys)
        {
            // Each key goes to the window itself with no modifiers. Pending events are then
            // drained, so Stage is read only after the key handlers have run.
            foreach (Gdk.Key key in keys) gtk_test_widget_send_key(window.Handle, (uint)key, 0);
            while (Application.EventsPending()) Application.RunIteration();
        }

        /// <summary>
        /// Relies on the window's layout: its child is a Box whose first child is the MenuBar, and
        /// each top-level item's child is a Label carrying its text.
        /// </summary>
        void Activate(string label) =>
            ((MenuBar)((Box)window.Child).Children[0]).Children.Cast<MenuItem>()
                .Single(i => ((Label)i.Child).Text == label).Activate();

        [Fact]
        public void StartsAtStageZeroWithItsMenu()
        {
            Play(() =>
            {
                Assert.Equal(0, Stage);
                Assert.NotNull(((Image)((Box)window.Child).Children[1]).Pixbuf);
                // Three top-level items: New, Quit and About, which the other tests activate.
                Assert.Equal(3, ((MenuBar)((Box)window.Child).Children[0]).Children.Length);
                Application.Quit();
            });
        }

        [Fact]
        public void LetterKeysOfEitherCaseMoveOnAndOtherKeysDoNot()
        {
            Play(() =>
            {
                Press(Gdk.Key.a, Gdk.Key.Z);
                // One lower-case and one upper-case letter: each moves the stage by one, from 0 to
                // 2.
                Assert.Equal(2, Stage);
                // A digit, a space and '[' all leave the stage at 2.
                Press(Gdk.Key.Key_1, Gdk.Key.space, Gdk.Key.bracketleft);
                Assert.Equal(2, Stage);
                Application.Quit();
            });
        }

        [Fact]
        public void StageStopsAtFourteenAndNewStartsOver()
        {
            Play(() =>
            {
                // Twenty presses of the same letter stop at 14, so repeats still count and the
                // stage is capped there.
                Press(Enumerable.Repeat(Gdk.Key.q, 20).ToArray());
                Assert.Equal(14, Stage);
                Activate("New");
                Assert.Equal(0, Stage);
                Application.Quit();
            });
        }

        [Fact]
        public void QuitEndsTheProgram()
        {
            Play(() => Activate("Quit"));
            // timedOut stays false only if Quit itself ended the main loop before the guard fired.
            Assert.False(timedOut);
        }

        [Fact]
        public void ClosingTheWindowEndsTheProgram()
        {
            // A synthetic delete event, as the window manager sends on close; the game must end
            // the loop by itself.
            Play(() => window.ProcessEvent(new Gdk.Event(gdk_event_new((int)Gdk.EventType.Delete))));
            Assert.False(timedOut);
        }

        [Fact]
        public void AboutShowsTheAboutDialog()
        {
            string shown = null;
            Play(() =>
            {
                // Activate returns only after the dialog is closed, as the empty check after it
                // expects. So this timeout is scheduled first, to read the dialog's name and
                // dismiss it.
                GLib.Timeout.Add(300, () =>
                {
                    var about = Window.ListToplevels().OfType<AboutDialog>().Single();
                    shown = about.ProgramName;
                    about.Respond(ResponseType.Cancel);
                    return false;
                });
                Activate("About");
                Assert.Empty(Window.ListToplevels().OfType<AboutDialog>());
                Application.Quit();
            });
            Assert.Equal("HangMan", shown);
        }
    }
}

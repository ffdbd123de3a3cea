/*
 * Runs the built ConsoleGame.dll under script so it gets a pseudo-terminal, and a background
 * reader collects everything it prints into screen. Tests send raw keystrokes to script's input
 * and poll screen for expected text. The secret word is never read from the game: the tests narrow
 * it down to the Program.words entries whose length matches the underscores shown.
 */
using System;
using System.Diagnostics;
using System.Linq;
using System.Text;
using System.Threading;
using Xunit;

namespace Hangman.Tests
{
    /// <summary>Plays the built console game in a pseudo-terminal, as a user types keys.</summary>
    public class ConsoleGameTests : IDisposable
    {
        readonly Process game;
        readonly StringBuilder screen = new StringBuilder();

        public ConsoleGameTests()
        {
            // Options: -q quiet, -f flush output at once, -e return the child's exit code, -c run
            // the command. The typescript is sent to /dev/null.
            var start = new ProcessStartInfo("script", "-qfec \"dotnet ConsoleGame.dll\" /dev/null")
            {
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                WorkingDirectory = AppContext.BaseDirectory,
            };
            start.Environment["TERM"] = "xterm";
            game = Process.Start(start);
            // Reads one char at a time so prompts without a newline reach screen at once. Every
            // access to screen is locked because WaitFor reads it from the test thread.
            new Thread(() =>
            {
                int c;
                while ((c = game.StandardOutput.Read()) >= 0) lock (screen) screen.Append((char)c);
            }) { IsBackground = true }.Start();
        }

        public void Dispose()
        {
            // Kill(true) ends the whole process tree, including the dotnet child of script.
            if (!game.HasExited) game.Kill(true);
        }

        string WaitFor(string text)
        {
            // 300 polls of 50 ms, about 15 s. On success it returns the whole output so far, not
            // just the match.
            for (int i = 0; i < 300; i++)
            {
                lock (screen)
                    if (screen.ToString().Contains(text)) return screen.ToString();
                Thread.Sleep(50);
            }
            lock (screen) throw new Exception("not shown: " + text + "\n" + screen);
        }

        void Send(string keys)
        {
            game.StandardInput.Write(keys);
            game.StandardInput.Flush();
        }

        string Type(char key, int attempts)
        {
            Send(key.ToString());
            // The updated attempt counter is what confirms that the key was handled.
            return WaitFor("Attempts: " + attempts);
        }

        string[] Candidates()
        {
            string first = WaitFor("Press a key to guess");
            // The word's length is taken as the number of underscores printed up to the first
            // prompt.
            int length = first.Count(c => c == '_');
            return Program.words.Where(w => w.Length == length).ToArray();
        }

        [Fact]
        public void RoundIsWonByTypingTheWordsLetters()
        {
            // Typing every distinct letter of all candidates is sure to cover the word. Each key
            // gets 200 ms, and the loop stops at Congrats, so attempts counts the keys sent until
            // the win.
            var letters = string.Concat(Candidates()).Distinct().ToArray();
            int attempts = 0;
            foreach (char letter in letters)
            {
                // Sent in upper case, so the game must accept either case.
                Send(char.ToUpper(letter).ToString());
                attempts++;
                Thread.Sleep(200);
                lock (screen) if (screen.ToString().Contains("Congrats!")) break;
            }
            Assert.Contains("Congrats! You won the game in " + attempts + " attempts", WaitFor("Press any key to exit"));
            Send("\r");
            Assert.True(game.WaitForExit(10000));
        }

        [Fact]
        public void OtherKeysAndRepeatsChangeNothingAndTheEleventhMissLoses()
        {
            string[] candidates = Candidates();
            // Letters found in no candidate are certain misses; eleven are taken.
            var misses = "abcdefghijklmnopqrstuvwxyz".Where(c => !candidates.Any(w => w.Contains(c))).Take(11).ToArray();
            Type(misses[0], 1);
            // A digit and a repeated miss; the assertions below check that neither raised the
            // counter.
            Send("1" + misses[0]);
            string shown = Type(misses[1], 2);
            Assert.DoesNotContain("Attempts: 3", shown);
            // Each miss is listed once, each followed by a comma and a space.
            Assert.Contains("Wrong guesses: " + misses[0] + ", " + misses[1] + ", \r", shown);
            for (int i = 2; i < 10; i++) Type(misses[i], i + 1);
            // At ten misses the gallows is fully drawn but the round is not yet lost.
            Assert.Contains("------------", WaitFor("Attempts: 10"));
            Assert.DoesNotContain("Boo-hoo", WaitFor("Attempts: 10"));
            Send(misses[10].ToString());
            // candidates.Single() requires the word length to match exactly one list entry.
            Assert.Contains("Boo-hoo! You lost the game! The word was " + candidates.Single(), WaitFor("Press any key to exit"));
        }
    }
}

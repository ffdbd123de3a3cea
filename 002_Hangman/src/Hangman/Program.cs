/*
 * Runs a console hangman game on one word picked at random from a fixed list. Game's constructor
 * loops forever, redrawing the board and then reading one key, and the program only ends when
 * winGame or loseGame calls Environment.Exit. guessed is the shared record of distinct letters
 * tried, and wrongs is derived from it. The number of allowed misses is the number of entries in
 * spr.sprites.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Hangman
{
    class Game
    {
        List<char> guessed = new List<char>();
        List<char> wrongs = new List<char>();
        HangSprites spr = new HangSprites();
        /// <summary>
        /// Counts only accepted guesses: new letters, not ignored keys or repeats.
        /// </summary>
        int attempts = 0;

        public Game(string selectedWord)
        { 
            // There is no exit condition here; win and loss both terminate the process from inside
            // guessLetter.
            while (true)
            {
                drawScreen(selectedWord);
                guessLetter(selectedWord);
            }
        }

        public void guessLetter(string word)
        {
            ConsoleKeyInfo read = Console.ReadKey();
            // Lowercasing lets 'A' match the list words, which are all lowercase.
            char guess = Char.ToLower(read.KeyChar);

            if (!Char.IsLetter(guess)) return;

            // A repeated letter returns before attempts is incremented, so it costs nothing.
            if (guessed.Contains(guess)) return;

            guessed.Add(guess);
            attempts += 1;

            if (!word.Contains(guess)) wrongs.Add(guess);

            int correctlyGuessed = 0;
            
            // Counts positions, not distinct letters, so repeated letters count once per
            // occurrence: for "apple" with a, p, l and e guessed, the total is 5, which equals the
            // length and wins.
            for (int i = 0; i < word.Length; i++)
            {
                if (guessed.Contains(word[i]))
                {
                    correctlyGuessed += 1;
                }
            }

            if (correctlyGuessed == word.Length)
            {
                winGame();
            }else if (wrongs.Count >= spr.sprites.Count())
            {
                loseGame(word);
            }
        }

        public void drawScreen(string word)
        {
            Console.Clear();

            for(int i = 0; i < word.Length; i++)
            {
                if (guessed.Contains(word[i]))
                    Console.Write(word[i] + " ");
                else
                    Console.Write("_ ");
            }

            // wrongs is rebuilt from guessed on each draw, keeping guess order and matching what
            // guessLetter appended.
            wrongs = new List<char>();

            for (int i = 0; i < guessed.Count; i++)
            {
                if (!word.Contains(guessed[i]))
                {
                    wrongs.Add(guessed[i]);
                }
            }
            Console.Write("\r\n\r\n");
            Console.WriteLine(spr.sprites[wrongs.Count]);
            Console.Write("\r\n\r\n");

            Console.Write("Wrong guesses: ");
            foreach(char wrong in wrongs) Console.Write(wrong + ", ");
            Console.WriteLine();

            Console.WriteLine("Attempts: " + attempts);
            Console.Write("Press a key to guess: ");
        }

        private void winGame()
        {
            Console.Clear();

            Console.WriteLine("Congrats! You won the game in " + attempts + " attempts");
            Console.WriteLine();
            Console.WriteLine(spr.sprites[2]);
            Console.Write("\r\n\r\n");
            Console.WriteLine("Press any key to exit");
            Console.ReadLine();
            Environment.Exit(0);
        }

        private void loseGame(string word)
        {
            Console.Clear();

            Console.WriteLine("Boo-hoo! You lost the game! The word was " + word);
            Console.WriteLine();
            Console.WriteLine(spr.sprites[spr.sprites.Count() - 1]);
            Console.Write("\r\n\r\n");
            Console.WriteLine("Press any key to exit");
            Console.ReadLine();
            Environment.Exit(0);
        }
    }

    class Program
    {
        internal static readonly string[] words = { "cat", "rope", "apple", "gibbet", "gallows" };

        static void Main()
        {
            new Game(words[new Random().Next(words.Length)]);
        }
    }
}

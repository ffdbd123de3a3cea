/*
 * Holds the console game's gallows art as plain strings, indexed by the count of wrong guesses,
 * each drawing meant to be printed whole as one multi-line block.
 */
namespace Hangman
{
    /// <summary>
    /// The gallows drawings, one for each number of wrong guesses: the same 11 stages as frmMain.
    /// </summary>
    class HangSprites
    {
        /// <summary>
        /// Eleven entries, indices 0 to 10. Index 0 is an empty drawing. Every other entry is
        /// eleven lines with the ground on the last one, which is why index 1 is ten newlines
        /// before its ground line; this keeps the frames level when one replaces another. Each
        /// later entry adds one piece: post, beam, rope, head, body, then one arm or leg at a time.
        /// Backslashes are escaped as \\.
        /// </summary>
        public string[] sprites =
        {
            "",
            "\n\n\n\n\n\n\n\n\n\n  ------------",
            "\n  |\n  |\n  |\n  |\n  |\n  |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /\n  |/\n  |\n  |\n  |\n  |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/\n  |\n  |\n  |\n  |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |\n  |\n  |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |      |\n  |      |\n  |      |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |      |\n  |   ---|\n  |      |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |      |\n  |   ---|---\n  |      |\n  |\n  |\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |      |\n  |   ---|---\n  |      |\n  |     /\n  |    /\n  |\n  ------------",
            "  ________\n  | /    |\n  |/    / \\\n  |     \\ /\n  |      |\n  |   ---|---\n  |      |\n  |     / \\\n  |    /   \\\n  |\n  ------------",
        };
    }
}

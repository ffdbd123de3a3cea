/*
 * Checks the Database wrapper on a fresh temp file. TwoRows builds a six-column plan table with
 * two rows, one of which has a null TEACHER, and each test reads it back through the wrapper's own
 * queries.
 */
using System.Collections.Generic;
using System.IO;
using Hangman.Zendetra;
using Xunit;

namespace Hangman.Tests
{
    public class DatabaseTests
    {
        static Database TwoRows()
        {
            var db = new Database(Path.GetTempFileName());
            db.createTable("plan", new Dictionary<string, string>
            {
                { "ID", "INTEGER" }, { "SUBJECT", "TEXT" }, { "TEACHER", "TEXT" },
                { "ROOM", "TEXT" }, { "GRUPPE", "TEXT" }, { "COLOR", "TEXT" },
            });
            db.insertIntoTable("plan", 1, "Math", "Kim", "101", "A", "red");
            db.insertIntoTable("plan", 2, "Art", null, "202", "B", "blue");
            return db;
        }

        [Fact]
        public void CreatedTableReturnsItsRows()
        {
            var db = TwoRows();
            Assert.Equal(new[] { "Math", "Art" }, db.readFromTable("SUBJECT", "plan"));
            // A row comes back as strings in column order: the id as "2" and the null TEACHER as
            // an empty string.
            Assert.Equal(new[] { "2", "Art", "", "202", "B", "blue" }, db.returnFromTable("plan", 2));
        }

        [Fact]
        public void ChangeAppliesToItsRowAndDeleteEmptiesTheTable()
        {
            var db = TwoRows();
            // The last argument is SQL text for the assignment, and only the row with ID 2
            // changes.
            db.changeInTable("plan", 2, "COLOR = 'green'");
            Assert.Equal(new[] { "red", "green" }, db.readFromTable("COLOR", "plan"));
            db.deleteAllFromTable("plan");
            Assert.Empty(db.readFromTable("ID", "plan"));
        }
    }
}

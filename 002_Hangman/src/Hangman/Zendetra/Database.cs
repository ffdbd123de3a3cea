/*
 * Wraps one SQLite connection opened in the constructor and builds SQL statements from table
 * names, column lists and clauses passed in as strings. Each method creates a new command in the
 * shared command field, executes it and disposes it, so calls must not overlap. insertIntoTable
 * and returnFromTable both assume a six-column table; the insert names its columns ID, SUBJECT,
 * TEACHER, ROOM, GRUPPE and COLOR.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

using Microsoft.Data.Sqlite;

namespace Hangman.Zendetra
{
    public class Database
    {
        private SqliteConnection connection;
        private SqliteCommand command;

        public Database(string fileName)
        {
            this.connection = new SqliteConnection("Data source=" + fileName);
            connection.Open();
        }

        /// <summary>
        /// items maps column name to type text, in dictionary order: {"ID":"INTEGER","ROOM":"TEXT"}
        /// gives "CREATE TABLE IF NOT EXISTS t (ID INTEGER, ROOM TEXT);".
        /// </summary>
        public void createTable(string name, Dictionary<string, string> items)
        {
            if (connection == null) return;

            command = connection.CreateCommand();
            command.CommandText = $"CREATE TABLE IF NOT EXISTS {name} (";

            for (int i = 0; i < items.Count; i++)
            {
                command.CommandText += items.ElementAt(i).Key + " " + items.ElementAt(i).Value;

                // Adds the separator after every column except the last, so no trailing comma is
                // left before the closing parenthesis.
                if (i != items.Count - 1)
                {
                    command.CommandText += ", ";
                }
            }

            command.CommandText += ");";

            command.ExecuteNonQuery();
            command.Dispose();
        }

        public string[] returnFromTable(string tableName, int row)
        {
            if (connection == null) return null;

            command = connection.CreateCommand();
            // LIMIT row returns the first row rows by ROWID, and the loop below overwrites the
            // array with each one. With row = 3 and at least three rows, the result is the third
            // row. With fewer rows, it is the last one.
            command.CommandText = string.Format("SELECT * from {0} ORDER BY ROWID ASC LIMIT {1}", tableName, row);

            SqliteDataReader rdr = command.ExecuteReader();
            // If no row is read, the six entries stay null.
            string[] returnValues = new string[6];

            while (rdr.Read())
            {
                returnValues[0] = rdr.GetString(0);
                returnValues[1] = rdr.GetString(1);
                returnValues[2] = rdr.GetString(2);
                returnValues[3] = rdr.GetString(3);
                returnValues[4] = rdr.GetString(4);
                returnValues[5] = rdr.GetString(5);
            }

            command.Dispose();

            return returnValues;
        }

        public List<string> readFromTable(string query, string tableName)
        {
            if (connection == null) return null;

            command = connection.CreateCommand();
            command.CommandText = $"SELECT {query} from {tableName}";

            SqliteDataReader reader = command.ExecuteReader();
            List<string> returnValues = new List<string>();

            // The outer loop walks every result set, so a query producing several still has each
            // row's first column collected into one list.
            do
            {
                while (reader.Read())
                {
                    returnValues.Add(reader.GetString(0) );
                }
            } while (reader.NextResult());

            command.Dispose();

            return returnValues;
        }

        public void insertIntoTable(string tableName, int id, string subject, string teacher, string room, string group, string color)
        {
            if (connection == null) return;

            command = connection.CreateCommand();
            // The id is formatted straight into the SQL text, while the other five values are
            // bound as parameters, with null sent as an empty string.
            command.CommandText = String.Format("INSERT INTO {0} ('ID','SUBJECT','TEACHER','ROOM','GRUPPE','COLOR') values ({1},$subject,$teacher, $room, $group, $color);", tableName, id);
            command.Parameters.AddWithValue("$subject", subject ?? string.Empty);
            command.Parameters.AddWithValue("$teacher", teacher ?? string.Empty);
            command.Parameters.AddWithValue("$room", room ?? string.Empty);
            command.Parameters.AddWithValue("$group", group ?? string.Empty);
            command.Parameters.AddWithValue("$color", color ?? string.Empty);

            command.ExecuteNonQuery();
            command.Dispose();
        }

        public void deleteAllFromTable(string tableName)
        {
            command = connection.CreateCommand();
            command.CommandText = $"DELETE FROM {tableName};";

            command.ExecuteNonQuery();
            command.Dispose();
        }

        public void changeInTable(string tableName, int row, string query)
        {
            command = connection.CreateCommand();
            command.CommandText = String.Format("SELECT {0} FROM {1};", row, tableName);

            command.ExecuteNonQuery();

            // The query is the SET clause, for example "COLOR = 'red'". It applies to the row whose
            // ROWID is row, the same numbering that returnFromTable counts in.
            command.CommandText = "UPDATE " + tableName + " SET " + query + " WHERE ROWID = $row;";
            command.Parameters.AddWithValue("$row", row);
            command.ExecuteNonQuery();

            // One Dispose covers both executions, because the same command object is reused for
            // the SELECT and the UPDATE.
            command.Dispose();
        }
    }
}

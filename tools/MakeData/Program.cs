/*
 * Runs two SQL scripts against a fresh temporary database file, then copies that file to both
 * output names; a failing script ends the run with exit code 1.
 */
using System;
using System.IO;
using VistaDB.Provider;

namespace MakeData
{
    /// <summary>
    /// Makes PCInvXE.vdb3 and its clean copy PCInvXEClean.vdb3 from Create_Tables.vsql3 (tables and
    /// seed rows) and Create_Procs.vsql3 (stored procedures), all in the folder given.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            // The first argument is the folder that holds the scripts and receives every output
            // file.
            string dir = args[0];
            string temp = Path.Combine(dir, "PCInvXE.vdb3.tmp");
            File.WriteAllBytes(temp, new byte[0]);
            var conn = new VistaDBConnection { ConnectionString = "Data Source = " + temp };
            foreach (string script in new[] { "Create_Tables.vsql3", "Create_Procs.vsql3" })
            {
                try
                {
                    new VistaDBCommand(File.ReadAllText(Path.Combine(dir, script)), conn).ExecuteNonQuery();
                }
                catch (Exception e)
                {
                    // Newlines in the message become spaces, so each error stays on a single path,
                    // code and message line.
                    Console.Error.WriteLine(Path.Combine(dir, script) + ": error MD0001: " + e.Message.Replace(Environment.NewLine, " "));
                    File.Delete(temp);
                    return 1;
                }
            }
            // Both outputs are overwritten only after both scripts succeed, so a failure leaves
            // existing copies as they were.
            File.Copy(temp, Path.Combine(dir, "PCInvXEClean.vdb3"), true);
            File.Copy(temp, Path.Combine(dir, "PCInvXE.vdb3"), true);
            File.Delete(temp);
            return 0;
        }
    }
}

using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using GarnoNex;
using PCData;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace LibraryTests
{
    /// <summary>
    /// Databases for the tests, each in a folder of its own. The data location of csGlobal is one
    /// file for the whole machine, so the tests run one at a time.
    /// </summary>
    public static class TestDb
    {
        public static readonly string EvraTix = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvraTix");

        /// <summary>
        /// When the run ends, the data folder is left as it was found: the files and folders the
        /// tests wrote are removed, DataLocations.txt gets its earlier text back, and the EvraTix
        /// folder goes if the tests made it.
        /// </summary>
        static TestDb()
        {
            bool made = !Directory.Exists(EvraTix);
            Directory.CreateDirectory(EvraTix);
            var before = new HashSet<string>(Directory.GetFileSystemEntries(EvraTix, "*", SearchOption.AllDirectories));
            string locations = Path.Combine(EvraTix, "DataLocations.txt");
            string saved = File.Exists(locations) ? File.ReadAllText(locations) : null;
            EventHandler restore = (sender, e) =>
            {
                if (made)
                {
                    if (Directory.Exists(EvraTix)) Directory.Delete(EvraTix, true);
                    return;
                }
                foreach (string entry in Directory.GetFileSystemEntries(EvraTix, "*", SearchOption.AllDirectories).Where(entry => !before.Contains(entry)))
                {
                    if (Directory.Exists(entry)) Directory.Delete(entry, true);
                    else if (File.Exists(entry)) File.Delete(entry);
                }
                if (saved != null) File.WriteAllText(locations, saved);
            };
            AppDomain.CurrentDomain.DomainUnload += restore;
            AppDomain.CurrentDomain.ProcessExit += restore;
        }

        public static string NewFolder()
        {
            string folder = Path.Combine(Path.GetTempPath(), "evratix-tests", Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            return folder;
        }

        /// <summary>An empty database file, the location of csGlobal pointed at it.</summary>
        public static string Empty()
        {
            string file = Path.Combine(NewFolder(), "PCInvXE.vdb4");
            File.WriteAllBytes(file, new byte[0]);
            new csGlobal().SetLocation(file);
            return file;
        }

        /// <summary>
        /// A new database made from the shipped data files (the seed PCInvXE.vdb3, with the tables,
        /// their rows and the procedures of Create_Procs.vsql3), copied as .vdb4 into a folder of its
        /// own; the location of csGlobal points at it.
        /// </summary>
        public static string Fresh()
        {
            string file = Path.Combine(NewFolder(), "PCInvXE.vdb4");
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PCInvXE.vdb3"), file);
            new csGlobal().SetLocation(file);
            return file;
        }

        /// <summary>The time this many days from now, as a SQL date literal.</summary>
        public static string Days(int days)
        {
            return "'" + DateTime.Now.AddDays(days).ToString("yyyy-MM-dd HH:mm:ss.fff") + "'";
        }

        /// <summary>Runs SQL on the current location through csData, failing on an error.</summary>
        public static void Run(string sql)
        {
            var data = new csData { ConnVistaDB = new csGlobal().Conn, SQL = sql };
            data.UpdateDataVistaDB();
            Assert.Equal("", data.ErrorReturn);
        }
    }
}

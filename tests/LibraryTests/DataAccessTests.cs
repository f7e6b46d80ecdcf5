/*
 * Checks that csGlobal.Conn points at the saved database file only while that file exists, and
 * that a query on a missing table puts its error in csData.ErrorReturn without throwing.
 */
using System;
using System.IO;
using GarnoNex;
using PCData;
using Xunit;

namespace LibraryTests
{
    public class DataAccessTests
    {
        [Fact]
        public void SavedLocationIsUsedOnlyWhileItsFileExists()
        {
            string file = TestDb.Empty();
            Assert.Equal("Data Source = " + file, new csGlobal().Conn);

            // Once the file is gone, Conn falls back to a folder under the common application data
            // path.
            File.Delete(file);
            Assert.Equal("Data Source = " + Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\\EvraTix\\", new csGlobal().Conn);
        }

        [Fact]
        public void ErrorsLandInErrorReturn()
        {
            TestDb.Empty();
            var fill = new csData { ConnVistaDB = new csGlobal().Conn };
            fill.SQL = "Select * From tblMissing";
            fill.FillDataTableVistaDB();
            Assert.Contains("tblMissing", fill.ErrorReturn);
        }
    }
}

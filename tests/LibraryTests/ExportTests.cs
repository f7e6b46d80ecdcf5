using System.Data;
using System.IO;
using ExportData;
using Xunit;

namespace LibraryTests
{
    public class ExportTests
    {
        [Fact]
        public void TableIsWrittenAsTabSeparatedLinesAndAPathThatCannotBeMadeIsPassedOver()
        {
            var table = new DataTable("Customers");
            table.Columns.Add("Number");
            table.Columns.Add("Name");
            table.Columns.Add("Stock", typeof(int));
            table.Rows.Add("C-1", "Acme", 12);
            table.Rows.Add("C-2", null, 0);
            string file = Path.Combine(TestDb.NewFolder(), "customers.txt");
            File.WriteAllText(file, "an older export that is replaced\n");

            new csExport().WriteFile(table, file);
            Assert.Equal(new[] { "Number\tName\tStock", "C-1\tAcme\t12", "C-2\t\t0" }, File.ReadAllLines(file));

            new csExport().WriteFile(table, Path.Combine(file, "customers.txt"));
            Assert.False(File.Exists(Path.Combine(file, "customers.txt")));
        }
    }
}

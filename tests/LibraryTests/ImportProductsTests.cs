using System;
using System.Data;
using System.IO;
using ImportProducts;
using Products;
using Xunit;

namespace LibraryTests
{
    public class ImportProductsTests
    {
        /// <summary>Imports a tab-delimited file row by row; false at the first bad column or value.</summary>
        private static bool Import(string text)
        {
            string file = Path.Combine(TestDb.NewFolder(), "products.txt");
            File.WriteAllText(file, text);
            var import = new csImportProducts { FileLocation = file };
            foreach (DataColumn column in import.Products.Columns)
                if (!import.isValidColumn(column.ColumnName))
                    return false;
            foreach (DataRow row in import.Products.Rows)
            {
                import.SetProduct();
                foreach (DataColumn column in import.Products.Columns)
                {
                    string value = row[column].ToString();
                    if (value == "")
                        value = import.getDefaultValue(column.ColumnName);
                    if (!import.isValidValue(column.ColumnName, value))
                        return false;
                    import.SetField(column.ColumnName, value);
                }
                import.FinalizeProduct();
            }
            return true;
        }

        private static csProducts Read(string number)
        {
            var p = new csProducts { Product_Number = number };
            p.GetProductID();
            p.SelectProducts();
            return p;
        }

        [Fact]
        public void FileRowsAreAddedOrUpdatedByProductNumberAndBadValuesRejected()
        {
            TestDb.Fresh();
            Assert.True(Import("ProductNumber\tProductName\tDescription\tPrice\tStock\tTaxable\tBinLocation\n" +
                               "B-1\tBolt\tSteel, zinc\t1.25\t40\tTrue\tA1\n" +
                               "N-1\tNut\t\t0.5\t\tFalse\t\n"));
            csProducts bolt = Read("B-1");
            Assert.Equal(new object[] { "Bolt", "Steel, zinc", 1.25m, 40L, true, "A1" }, new object[] { bolt.Product_Name, bolt.Description, bolt.Price, bolt.Stock, bolt.Taxable, bolt.Bin_Location });
            csProducts nut = Read("N-1");
            Assert.Equal(new object[] { "Nut", 0.5m, 0L, false }, new object[] { nut.Product_Name, nut.Price, nut.Stock, nut.Taxable });

            Assert.True(Import(" price \tPRODUCTNUMBER\tCost\n2\tB-1\t0.8\n3\tW-1\t1\n"));
            csProducts changed = Read("B-1");
            Assert.Equal(bolt.Product_ID, changed.Product_ID);
            Assert.Equal(new[] { 2m, 0.8m }, new[] { changed.Price, changed.Cost });
            Assert.Equal(3m, Read("W-1").Price);
            var all = new csProducts();
            all.SelectProductsExport();
            Assert.Equal(3, all.Products.Rows.Count);

            Assert.False(Import("ProductNumber\tPrice\nX-1\tcheap\n"));
            Assert.False(Import("ProductNumber\tTaxable\nX-1\tyes\n"));
            Assert.False(Import("ProductNumber\tColour\nX-1\tred\n"));
            all.SelectProductsExport();
            Assert.Equal(3, all.Products.Rows.Count);
        }
    }
}

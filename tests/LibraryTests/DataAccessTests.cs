using System;
using System.Data;
using System.IO;
using GarnoNex;
using PCData;
using Xunit;

namespace LibraryTests
{
    public class DataAccessTests
    {
        private const string Schema = @"
CREATE TABLE [tblItems] ([Item_ID] [int] IDENTITY(1,1) NOT NULL, [Name] nvarchar(50), [Price] money, [Active] bit,
  CONSTRAINT [PK_tblItems] PRIMARY KEY CLUSTERED ([Item_ID] ASC))
INSERT INTO tblItems (Name, Price, Active) VALUES ('Bolt', 1.25, True)
GO
CREATE PROCEDURE [sp_Items_Insert] @Name nvarchar(50), @Price money, @Active bit AS
BEGIN
    Insert Into tblItems (Name, Price, Active) Values (@Name, @Price, @Active)
    RETURN @@identity;
END;
GO
CREATE PROCEDURE [sp_Items_Select] @Item_ID int, @Name nvarchar(50) AS
BEGIN
    Select Top 1 Item_ID, Name + ' / ' + @Name as Label, Price From tblItems Where Item_ID >= @Item_ID Order By Item_ID
END;";

        private static csData Data()
        {
            return new csData { ConnVistaDB = new csGlobal().Conn };
        }

        [Fact]
        public void SavedLocationIsUsedOnlyWhileItsFileExists()
        {
            string file = TestDb.Empty();
            Assert.Equal("Data Source = " + file, new csGlobal().Conn);

            File.Delete(file);
            Assert.Equal("Data Source = " + Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\\EvraTix\\", new csGlobal().Conn);
        }

        [Fact]
        public void QueriesUpdatesAndProceduresRunOnTheDatabase()
        {
            TestDb.Empty();
            TestDb.Run(Schema);

            var insert = Data();
            insert.SetCommandInsert("sp_Items_Insert");
            insert.SetParameterVarChar("@Name", "Nut");
            insert.SetParameterDecimal("@Price", 0.5m);
            insert.SetParameterBit("@Active", false);
            insert.ExecuteInsertSQL();
            Assert.Equal("", insert.ErrorReturn);
            Assert.Equal(2, insert.InsertID);

            var update = Data();
            update.SQL = "Update tblItems Set Price = Price * 2 Where Name = 'Bolt'";
            update.UpdateDataVistaDB();

            var fill = Data();
            fill.SQL = "Select * From tblItems Order By Item_ID";
            fill.FillDataTableVistaDB();
            Assert.Equal("", fill.ErrorReturn);
            Assert.Equal(2.5m, fill.DataOut.Rows[0]["Price"]);
            Assert.Equal(false, fill.DataOut.Rows[1]["Active"]);

            var call = Data();
            call.SQL = "sp_Items_Select 2, 'x'";
            call.FillDataTableVistaDB();
            Assert.Equal("Nut / x", call.DataOut.Rows[0]["Label"]);
            Assert.Single(call.DataOut.Rows);

            var identity = Data();
            identity.SQL = "Insert Into tblItems (Name) Values ('Washer')";
            identity.InsertDataVistaDB();
            Assert.Equal(3, Convert.ToInt32(identity.DataOut.Rows[0][0]));
        }

        [Fact]
        public void ErrorsLandInErrorReturn()
        {
            TestDb.Empty();
            var fill = Data();
            fill.SQL = "Select * From tblMissing";
            fill.FillDataTableVistaDB();
            Assert.Contains("tblMissing", fill.ErrorReturn);
        }

        [Fact]
        public void OldDatabaseIsTurnedIntoVersion4AndPacked()
        {
            string folder = TestDb.NewFolder();
            string old = Path.Combine(folder, "PCInvXE.vdb3");
            File.WriteAllBytes(old, new byte[0]);
            var data = new csData { ConnVistaDB = "Data Source = " + folder + "\\" };
            data.VerifyFileName3to4();
            Assert.Equal("Data Source = " + folder + "\\PCInvXE.vdb4", data.ConnVistaDB);
            Assert.False(File.Exists(old));

            new csGlobal().SetLocation(Path.Combine(folder, "PCInvXE.vdb4"));
            TestDb.Run("CREATE TABLE [tblBig] ([Text] ntext)\nINSERT INTO tblBig VALUES (REPLACE(HEX(ZEROBLOB(100000)), '0', 'x'))\nDELETE FROM tblBig");
            long before = new FileInfo(Path.Combine(folder, "PCInvXE.vdb4")).Length;
            Assert.True(csData.PackDatabase(Path.Combine(folder, "PCInvXE.vdb4")));
            Assert.True(new FileInfo(Path.Combine(folder, "PCInvXE.vdb4")).Length < before);
        }
    }
}

/*
 * Runs Utils against a fresh temporary folder for each test. Each test builds a gzip-compressed
 * Theft table with MakeTheftGz, drives DBDecompress, DBIndex and CheckTheftPlate as a caller
 * would, and checks the database through Scalar's own connection. Utils keeps its path and
 * connection in static fields, so the constructor closes any connection left by an earlier test
 * before pointing DataPath at the new folder. Dispose closes the connection again, so the database
 * file is not held open when the folder is deleted.
 */
using System;
using System.Data.SQLite;
using System.IO;
using System.Linq;
using GT_SQLite;
using Xunit;

namespace GT_SQLite.Tests
{
	// Run under Mono with MONO_IOMAP=all: Utils builds its paths with backslashes.
	public class UtilsTests : IDisposable
	{
		readonly string dir = Path.Combine(Path.GetTempPath(), "gtsqlite-" + Guid.NewGuid().ToString("N"));
		string Db => Path.Combine(dir, "GT_Theft", "GT_Theft.db");

		public UtilsTests()
		{
			Directory.CreateDirectory(dir);
			// CloseSQLite also clears the cached connection string, so the next OpenSQLite builds
			// its path from the new DataPath. Without this call, a string cached by an earlier
			// test would still point at that test's deleted folder.
			Utils.CloseSQLite();
			Utils.DataPath = dir;
		}

		public void Dispose()
		{
			Utils.CloseSQLite();
			Directory.Delete(dir, true);
		}

		// Makes DataPath\GT_Theft.gz holding a Theft table with the given plates.
		void MakeTheftGz(params string[] plates)
		{
			string src = Path.Combine(dir, "src.db");
			using (var cnn = new SQLiteConnection("Data Source=" + src))
			{
				cnn.Open();
				using (var cmd = cnn.CreateCommand())
				{
					cmd.CommandText = "CREATE TABLE Theft (PlateNo TEXT);";
					cmd.ExecuteNonQuery();
					cmd.CommandText = "INSERT INTO Theft (PlateNo) VALUES (@p);";
					var p = cmd.Parameters.Add("@p", System.Data.DbType.String);
					foreach (string plate in plates)
					{
						p.Value = plate;
						cmd.ExecuteNonQuery();
					}
				}
			}
			// Writes the archive where DBDecompress looks for it, then deletes the source so only
			// the archive remains.
			Utils.GZipCompress(Path.Combine(dir, "GT_Theft.gz"), src);
			File.Delete(src);
		}

		static long Scalar(string db, string sql)
		{
			using (var cnn = new SQLiteConnection("Data Source=" + db))
			{
				cnn.Open();
				using (var cmd = cnn.CreateCommand())
				{
					cmd.CommandText = sql;
					return Convert.ToInt64(cmd.ExecuteScalar());
				}
			}
		}

		/// <summary>
		/// Matches by index type and name, while DBIndex's own check matches by name and table.
		/// </summary>
		const string IndexCount = "SELECT count(1) FROM sqlite_master WHERE type = 'index' AND name = 'Idx_Theft';";

		[Fact]
		public void TheftDatabaseIsUnpackedIndexedAndAnswersPlates()
		{
			MakeTheftGz("ABC-1234", "XYZ-5678");

			Utils.DBDecompress(null);
			Assert.True(File.Exists(Db));
			Utils.DBIndex(null);
			Assert.Equal(1, Scalar(Db, IndexCount));

			Assert.True(Utils.CheckTheftPlate("ABC-1234"));
			Assert.True(Utils.CheckTheftPlate("XYZ-5678"));
			Assert.False(Utils.CheckTheftPlate("CLEAN-01"));
			Assert.False(Utils.CheckTheftPlate(""));
			Assert.False(Utils.CheckTheftPlate(null));
		}

		[Fact] // a corrupt archive leaves no database behind, so the next run unpacks again
		public void ACorruptArchiveLeavesNoDatabaseAndTheNextRunUnpacksAgain()
		{
			File.WriteAllText(Path.Combine(dir, "GT_Theft.gz"), "not a gzip file");
			Utils.DBDecompress(null);
			// The missing database fails to open because of FailIfMissing, so the lookup reads as
			// false. It also creates no empty file that the next DBDecompress would take for an
			// unpacked database.
			Assert.False(Utils.CheckTheftPlate("ABC-1234"));
			Assert.False(File.Exists(Db));

			// This unpacks again because the failed attempt deleted its partial output.
			MakeTheftGz("ABC-1234");
			Utils.DBDecompress(null);
			Assert.True(Utils.CheckTheftPlate("ABC-1234"));
		}

		[Fact] // a duplicate plate makes the unique index fail; DBIndex only logs it
		public void DuplicatePlateLeavesNoIndexAndLookupsStillWork()
		{
			MakeTheftGz("ABC-1234", "ABC-1234");
			Utils.DBDecompress(null);

			Utils.DBIndex(null);

			// Two equal plates make CREATE UNIQUE INDEX fail, and DBIndex only logs the error, so
			// the lookups below run without the index.
			Assert.Equal(0, Scalar(Db, IndexCount));
			Assert.True(Utils.CheckTheftPlate("ABC-1234"));
			Assert.False(Utils.CheckTheftPlate("CLEAN-01"));
		}

		[Fact] // an existing database (already unpacked and indexed) is never overwritten
		public void DecompressLeavesAnExistingDatabaseAlone()
		{
			MakeTheftGz("ABC-1234");
			Directory.CreateDirectory(Path.GetDirectoryName(Db));
			// Any file at the database path counts as unpacked, because DBDecompress only checks
			// that it exists. The unchanged text shows it was not overwritten.
			File.WriteAllText(Db, "already here");

			Utils.DBDecompress(null);

			Assert.Equal("already here", File.ReadAllText(Db));
		}

		[Fact]
		public void GZipAndDeflateRoundTripAFile()
		{
			var data = new byte[100000];
			new Random(29).NextBytes(data);
			// The first 50000 bytes cycle through 0 to 6 and compress well, so each archive ends
			// up smaller than the 100000 input even though the random half barely shrinks.
			for (int i = 0; i < data.Length / 2; i++) data[i] = (byte)(i % 7); // a compressible half
			string src = Path.Combine(dir, "data.bin");
			File.WriteAllBytes(src, data);

			// Target folders that do not exist yet are made by the helpers.
			string gz = dir + "\\gz\\data.gz", gzOut = dir + "\\gzout\\data.bin";
			Utils.GZipCompress(gz, src);
			Utils.GZipDecompress(gz, gzOut);
			// The checks use Path.Combine paths, which must resolve to the same files as the
			// backslash paths above.
			Assert.True(new FileInfo(Path.Combine(dir, "gz", "data.gz")).Length < data.Length);
			Assert.True(data.SequenceEqual(File.ReadAllBytes(Path.Combine(dir, "gzout", "data.bin"))));

			string df = dir + "\\df\\data.deflate", dfOut = dir + "\\dfout\\data.bin";
			Utils.DeflateCompress(df, src);
			Utils.DeflateDecompress(df, dfOut);
			Assert.True(new FileInfo(Path.Combine(dir, "df", "data.deflate")).Length < data.Length);
			Assert.True(data.SequenceEqual(File.ReadAllBytes(Path.Combine(dir, "dfout", "data.bin"))));
		}
	}
}

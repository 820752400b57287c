/*
 * Finds out whether a plate number is in the Theft table of a SQLite database kept under DataPath,
 * and prepares that database first. DBDecompress unpacks it from a gzip archive when the .db file
 * is absent, and DBIndex then adds a unique PlateNo index once. All queries share one lazily built
 * connection from OpenSQLite, which commands open on demand. CloseSQLite disposes that connection
 * and clears the cached connection string, so the next call rebuilds both. Query and file errors
 * are printed to the console instead of being thrown, and callers see them as zero counts or
 * missing output.
 */
using System;
using System.Data;
using System.Data.SQLite;
using System.Data.Common;
using System.Windows.Forms;
using System.IO;
using System.IO.Compression;

namespace GT_SQLite
{
	public static class Utils
	{
		/// <summary>
		/// Root folder for both the archive GT_Theft.gz and the database GT_Theft\GT_Theft.db.
		/// </summary>
		public static String DataPath = @"\Program Files\GTDBSetup";
		public static String AppPath = String.Empty;

		/// <summary>
		/// Empty means not built yet. OpenSQLite fills it and CloseSQLite resets it.
		/// </summary>
		private static String _ConnectionString = String.Empty;
		/// <summary>
		/// The single connection every query uses. It is null until OpenSQLite runs and again after
		/// CloseSQLite.
		/// </summary>
		private static SQLiteConnection _SQLiteConn = null;

		/// <summary>
		/// 失竊車比對
		/// </summary>
		/// <param name="PlateNo">車牌號碼</param>
		/// <returns>比對結果</returns>
		public static bool CheckTheftPlate(String PlateNo)
		{
			// A null or empty plate returns false without touching the database.
			if (PlateNo == null || PlateNo == String.Empty)
			{
				return false;
			}
			// The connection is opened by the first command and left open, so later lookups reuse
			// it.
			DbConnection cnn = OpenSQLite();
			// DBRunSql turns any error into 0, so a failed query, such as one on a missing
			// database file, also reports the plate as not listed.
			int iCount = DBRunSql(cnn, "SELECT count(1) FROM Theft WHERE PlateNo = @PlateNo;", "@PlateNo", PlateNo);
			if (iCount <= 0)
			{
				return false;
			}
			return true;
		}

		/// <summary>
		/// Returns the first column of the first row as an int. A null or empty SQL string or a
		/// null connection gives 0. No rows gives a null scalar, which Convert.ToInt32 maps to 0.
		/// </summary>
		private static int DBRunSql(DbConnection cnn, String _sql)
		{
			if (_sql == null || _sql == String.Empty || cnn == null)
			{
				return 0;
			}
			using (DbCommand cmd = cnn.CreateCommand())
			{
				try
				{
					cmd.CommandText = _sql;
					// Only a Closed connection is opened; an already open one is reused as is.
					if (cnn.State == ConnectionState.Closed)
					{
						cnn.Open();
					}
					return Convert.ToInt32(cmd.ExecuteScalar());
				}
				catch (Exception ex)
				{
					Console.WriteLine("Error :" + ex.Message);
					return 0;
				}
			}
		}

		private static int DBRunSql(DbConnection cnn, String _sql, String _paramName, Object _paramValue)
		{
			if (_sql == null || _sql == String.Empty || cnn == null)
			{
				return 0;
			}
			using (DbCommand cmd = cnn.CreateCommand())
			{
				try
				{
					cmd.CommandText = _sql;
					DbParameter param = cmd.CreateParameter();
					param.ParameterName = _paramName;
					param.Value = _paramValue;
					cmd.Parameters.Add(param);
					if (cnn.State == ConnectionState.Closed)
					{
						cnn.Open();
					}
					return Convert.ToInt32(cmd.ExecuteScalar());
				}
				catch (Exception ex)
				{
					Console.WriteLine("Error :" + ex.Message);
					return 0;
				}
			}
		}

		/// <summary>
		/// Close runs only when the connection is Open, then Dispose. The finally block resets both
		/// fields even if disposal throws, so the next OpenSQLite builds a fresh string from the
		/// current DataPath.
		/// </summary>
		public static void CloseSQLite()
		{
			if (_SQLiteConn != null)
			{
				try
				{
					if (_SQLiteConn.State == ConnectionState.Open)
					{
						_SQLiteConn.Close();
					}
					_SQLiteConn.Dispose();
				}
				catch (Exception ex)
				{
					Console.WriteLine("Error :" + ex.Message);
				}
				finally
				{
					_ConnectionString = String.Empty;
					_SQLiteConn = null;
				}
			}
		}

		/// <summary>
		/// Returns one shared connection that stays unopened until a command runs; the path is
		/// fixed on the first call, so changing DataPath later has no effect until CloseSQLite
		/// clears the cached string. A missing database fails to open and is not created, so a
		/// lookup leaves no empty file that DBDecompress would take for the database.
		/// </summary>
		public static DbConnection OpenSQLite()
		{
			if (_ConnectionString == String.Empty)
			{
				// With the default DataPath this gives Data Source=\Program
				// Files\GTDBSetup\GT_Theft\GT_Theft.db.
				_ConnectionString = String.Format("Data Source={0}\\GT_Theft\\GT_Theft.db;FailIfMissing=True", DataPath);
			}
			if (_SQLiteConn == null)
			{
				_SQLiteConn = new SQLiteConnection(_ConnectionString);
			}
			return _SQLiteConn;
		}

		/// <summary>
		/// An existing .db file ends the call at once. A missing archive shows an error box and
		/// returns. Otherwise the archive is unpacked and the time taken is logged.
		/// </summary>
		public static void DBDecompress(Object stateInfo)
		{
			if (File.Exists(DataPath + "\\GT_Theft\\GT_Theft.db"))
			{
				return;
			}
			if (!File.Exists(DataPath + "\\GT_Theft.gz"))
			{
				MessageBox.Show("GT系統資料檔讀取錯誤:" + DataPath + "\\GT_Theft.gz", ",失竊資料庫", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			
			int iStartTick = Environment.TickCount;
			GZipDecompress(DataPath + "\\GT_Theft.gz", DataPath + "\\GT_Theft\\GT_Theft.db");
			// Subtracting the two int tick counts still gives the right elapsed time after
			// TickCount wraps, as long as the run is shorter than the wrap period.
			int iElapsed = Environment.TickCount - iStartTick;
			Console.WriteLine($"Extract DB spend in {iElapsed} ms ... ");
		}

		/// <summary>
		/// Does nothing until the database file exists, so it has no effect if run before
		/// DBDecompress has produced it.
		/// </summary>
		public static void DBIndex(Object stateInfo)
		{
			if (!File.Exists(DataPath + "\\GT_Theft\\GT_Theft.db"))
			{
				return;
			}
			DbConnection cnn = OpenSQLite();
			// A non-zero count means the index already exists. If this query fails it returns 0,
			// and creation is attempted anyway.
			int iCount = DBRunSql(cnn, "SELECT count(1) FROM sqlite_master WHERE name = 'Idx_Theft' AND tbl_name = 'Theft';");
			if (iCount != 0)
			{
				// Returning here leaves open the connection that the count query opened. Only the
				// index-creating path closes it.
				return;
			}
			try
			{
				// A unique index cannot be built if the Theft table holds duplicate plates.
				// DBRunCmd logs that failure and creates no index.
				DBRunCmd(cnn, "CREATE UNIQUE INDEX Idx_Theft ON Theft (PlateNo);");
			}
			catch (Exception ex)
			{
				Console.WriteLine("Error :" + ex.Message);
			}
			finally
			{
				// Always releases the shared connection. A later CheckTheftPlate call builds and
				// opens a new one.
				CloseSQLite();
			}
		}

		/// <summary>
		/// Runs a statement that returns no result. Errors are logged and swallowed, and nothing is
		/// returned, so callers cannot tell whether it succeeded.
		/// </summary>
		public static void DBRunCmd(DbConnection cnn, String _sql)
		{
			if (_sql == null || _sql == String.Empty || cnn == null)
			{
				return;
			}
			using (DbCommand cmd = cnn.CreateCommand())
			{
				try
				{
					cmd.CommandText = _sql;
					if (cnn.State == ConnectionState.Closed)
					{
						cnn.Open();
					}
					cmd.ExecuteNonQuery();
				}
				catch (Exception ex)
				{
					Console.WriteLine("Error :" + ex.Message);
				}
			}
		}

		#region gzip解壓縮方法

		//壓縮檔案,採用GZipStream型別
		public static void GZipCompress(string strCompressFileName, string filename)
		{
			// Reads the whole source file into memory with a single Read. If that returns fewer
			// bytes than the file length, it logs and returns before any output file is created.
			try
			{
				//strCompressFileName 輸出檔名稱
				//filename 原始檔
				//目的檔案所在的路徑
				string strDirectory = Path.GetDirectoryName(strCompressFileName);
				//目的路徑如果不存在,則建立這個路徑。
				if (Directory.Exists(strDirectory) == false)
				{
					Directory.CreateDirectory(strDirectory);
				}
				byte[] data;
				using (FileStream inFile = new FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.Read))
				{
					data = new byte[inFile.Length];
					int bytesRead = inFile.Read(data, 0, data.Length);
					if (bytesRead != data.Length)
					{
						inFile.Close();
						Console.WriteLine("Test Failed: Unable to read data from file");
						return;
					}
					using (FileStream outFile = new FileStream(strCompressFileName, FileMode.Create))
					{
						// With leaveOpen false, disposing zipStream writes the gzip trailer and
						// also closes outFile.
						using (GZipStream zipStream = new GZipStream(outFile, CompressionMode.Compress, false))
						{
							zipStream.Write(data, 0, data.Length);
						}
					}
					//清除記憶體
					data = null;
					Console.WriteLine("完成壓縮!!");
				}
				data = null;
				strDirectory = string.Empty;
			}
			catch (Exception ex)
			{
				Console.WriteLine(string.Format("Error： {0}", ex.ToString()));
			}
		}

		//解壓縮檔案,採用GzipStream型別：
		public static void GZipDecompress(string strCompressFileName, string strDecompressFileName)
		{
			// Copies in 4096-byte chunks until Read returns 0 at the end of the compressed data.
			int cnt = 0;
			int count = 4096;
			byte[] data = new byte[count];
			string partialFileName = null;
			try
			{
				/*判斷目檔案錄是否存在, 如果不存在的話則新建這個目錄*/
				string strDirectory = Path.GetDirectoryName(strDecompressFileName);
				if (Directory.Exists(strDirectory) == false)
				{
					Directory.CreateDirectory(strDirectory);
				}
				using (FileStream inFile = new FileStream(strCompressFileName, FileMode.Open, FileAccess.Read, FileShare.Read))
				{
					// FileMode.Create overwrites any existing output; a failed decompression
					// deletes the partial file, so DBDecompress does not treat it as present.
					using (FileStream outFile = new FileStream(strDecompressFileName, FileMode.Create, FileAccess.Write, FileShare.None))
					{
						// This is set only after the output is opened. A failure before that
						// point, such as a missing archive, leaves any existing output file
						// untouched.
						partialFileName = strDecompressFileName;
						// leaveOpen true leaves inFile to be closed by its own using block.
						using (GZipStream zipStream = new GZipStream(inFile, CompressionMode.Decompress, true))
						{
							do
							{
								cnt = zipStream.Read(data, 0, count);
								if (cnt != 0)
								{
									outFile.Write(data, 0, cnt);
								}
							}
							while (cnt != 0);
						}
					}
				}
				strDirectory = string.Empty;
				Console.WriteLine("完成解壓縮!!");
			}
			catch (Exception ex)
			{
				Console.WriteLine(string.Format("Error： {0}", ex.ToString()));
				if (partialFileName != null) File.Delete(partialFileName);
			}
			finally
			{
				data = null;
			}
		}
		#endregion

		#region deflateStream解壓縮方法

		//壓縮檔案,採用deflateStream型
		public static void DeflateCompress(string strCompressFileName, string filename)
		{
			// Works like GZipCompress but writes raw deflate data with no gzip header, so the
			// output must be read with DeflateDecompress, not GZipDecompress.
			try
			{
				//目的檔案所在的路徑
				string strDirectory = Path.GetDirectoryName(strCompressFileName);
				//目的路徑如果不存在,則建立這個路徑。
				if (Directory.Exists(strDirectory) == false)
				{
					Directory.CreateDirectory(strDirectory);
				}
				byte[] data;
				using (FileStream inFile = new FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.Read))
				{
					data = new byte[inFile.Length];

					int bytesRead = inFile.Read(data, 0, data.Length);

					if (bytesRead != data.Length)
					{
						inFile.Close();
						Console.WriteLine("Test Failed: Unable to read data from file");
						return;
					}

					using (FileStream outFile = new FileStream(strCompressFileName, FileMode.Create))
					{
						using (DeflateStream zipStream = new DeflateStream(outFile, CompressionMode.Compress, false))
						{
							zipStream.Write(data, 0, data.Length);
						}
					}

					//清除記憶體
					data = null;
					Console.WriteLine("完成壓縮!!");
				}
				data = null;
			}
			catch (Exception ex)
			{
				Console.WriteLine(string.Format("Error： {0}", ex.ToString()));
			}
		}

		//解壓縮檔案,採用deflateStream型別：
		public static void DeflateDecompress(string strCompressFileName, string strDecompressFileName)
		{
			// Mirrors GZipDecompress, including the chunked copy and removing the partial output
			// on failure.
			int cnt = 0;
			int count = 4096;
			byte[] data = new byte[count];
			string partialFileName = null;
			try
			{
				/*判斷目檔案錄是否存在, 如果不存在的話則新建這個目錄*/
				string strDirectory = Path.GetDirectoryName(strDecompressFileName);
				if (Directory.Exists(strDirectory) == false)
				{
					Directory.CreateDirectory(strDirectory);
				}
				using (FileStream inFile = new FileStream(strCompressFileName, FileMode.Open, FileAccess.Read, FileShare.Read))
				{
					using (FileStream outFile = new FileStream(strDecompressFileName, FileMode.Create, FileAccess.Write, FileShare.None))
					{
						// As in GZipDecompress, the catch deletes the output only when this call
						// created or truncated it.
						partialFileName = strDecompressFileName;
						using (DeflateStream zipStream = new DeflateStream(inFile, CompressionMode.Decompress, true))
						{
							do
							{
								cnt = zipStream.Read(data, 0, count);
								if (cnt != 0)
								{
									outFile.Write(data, 0, cnt);
								}
							}
							while (cnt != 0);
						}
					}

				}
				Console.WriteLine("完成解壓縮!!");
				strDirectory = string.Empty;
			}
			catch (Exception ex)
			{
				Console.WriteLine(string.Format("Error： {0}", ex.ToString()));
				if (partialFileName != null) File.Delete(partialFileName);
			}
			finally
			{
				data = null;
			}
		}
		#endregion
	}
}

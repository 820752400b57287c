/*
 * Unpacks the theft database in the given folder when it is missing and indexes it, prints for
 * each plate argument whether CheckTheftPlate finds it, then closes the shared connection.
 */
using System;
using GT_SQLite;

namespace GT_SQLite.Example
{
	// Usage: GTSQLiteExample <folder holding GT_Theft.gz> <plate> [<plate> ...]
	static class Program
	{
		static int Main(string[] args)
		{
			if (args.Length < 2)
			{
				Console.WriteLine("Usage: GTSQLiteExample <folder holding GT_Theft.gz> <plate> [<plate> ...]");
				return 1;
			}
			Utils.DataPath = args[0];
			Utils.DBDecompress(null);
			Utils.DBIndex(null);
			for (int i = 1; i < args.Length; i++)
			{
				Console.WriteLine(args[i] + ": " + (Utils.CheckTheftPlate(args[i]) ? "stolen" : "not stolen"));
			}
			Utils.CloseSQLite();
			return 0;
		}
	}
}

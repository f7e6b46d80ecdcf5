/*
 * Writes a DataTable to a file as tab-separated text, column names first, then one line per row,
 * replacing any existing file.
 */
namespace ExportData
{
	using System;
	using System.Data;
	using System.IO;

	public class csExport
	{
		// 实现导出数据库表为文本文件的功能
		public void WriteFile(DataTable dt, string filePath)
		{
			int i = 0;
			StreamWriter sw = null;

			try
			{
				sw = new StreamWriter(filePath, false);
				// Stops one short so i indexes the last column, written below without a trailing
				// tab.
				for (i = 0; i < dt.Columns.Count - 1; i++){
					sw.Write(dt.Columns[i].ColumnName + '\t');
				}
				sw.Write(dt.Columns[i].ColumnName);
				sw.WriteLine();
				//然后把内容追加到后面
				foreach (DataRow dr in dt.Rows)
				{
					object[] cells = dr.ItemArray;
					for (i = 0; i < cells.Length - 1; i++){
						sw.Write(cells[i].ToString() + '\t');                   
					}
					sw.Write(cells[i].ToString());
					sw.WriteLine();
				}
				sw.Close();
			}
			catch (Exception)
			{
				throw;
			}

		}
	}
}

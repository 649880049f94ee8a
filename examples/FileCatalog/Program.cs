using System;
using System.Data;
using ExportedFolder;

namespace FileCatalogExample
{
    class Program
    {
        static void Main(string[] args)
        {
            // Reads ext\file_catalog.xml from the working directory.
            FileCatalog catalog = new FileCatalog();

            Console.WriteLine("unit: {0}", catalog.Header.Unit);
            Console.WriteLine("mojid: {0}", catalog.Header.MojId);
            Console.WriteLine("comments: {0}", catalog.Header.Comments);
            Console.WriteLine("title: {0}", catalog.Header.Title);
            Console.WriteLine("pagepreview: {0}", catalog.Header.PagePreview);

            foreach (CatalogColumnHeader col in catalog.Header.Columns)
                Console.WriteLine("column: {0} ({1}, {2})", col.DctmName, col.Caption, col.DataType);

            foreach (DataRow row in catalog.DataFiles.Rows)
                Console.WriteLine("row: {0}", string.Join(" | ", row.ItemArray));
        }
    }
}

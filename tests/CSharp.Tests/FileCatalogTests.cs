using System;
using System.IO;
using System.Linq;
using ExportedFolder;
using Xunit;

namespace CSharp.Tests
{
    // FileCatalog reads from the working directory, which is shared by the whole process.
    [CollectionDefinition("WorkingDirectory", DisableParallelization = true)]
    public class WorkingDirectoryCollection { }

    [Collection("WorkingDirectory")]
    public class FileCatalogTests
    {
        static FileCatalog Load(string xml)
        {
            string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            Directory.CreateDirectory(Path.Combine(dir, "ext"));
            File.WriteAllText(Path.Combine(dir, "ext", "file_catalog.xml"), "<catalog>" + xml + "</catalog>");
            string cwd = Environment.CurrentDirectory;
            Environment.CurrentDirectory = dir;
            try { return new FileCatalog(); }
            finally { Environment.CurrentDirectory = cwd; Directory.Delete(dir, true); }
        }

        static string Header(params string[] columns)
        {
            return "<header>" + string.Concat(columns.Select(c => "<column>" + c + "</column>")) + "</header>";
        }

        [Fact]
        public void ReadsHeaderAndOneRowPerFile()
        {
            FileCatalog c = Load("<header unit='U' mojid='M' comments='C' title='T' pagepreview='true'>" +
                "<column caption='Title' dataType='string'>title</column><column caption='Author' dataType='string'>author</column>" +
                "</header><file><title>A</title><author>X</author></file><file><title>B</title></file>");

            Assert.Equal(new object[] { "U", "M", "C", "T", true },
                new object[] { c.Header.Unit, c.Header.MojId, c.Header.Comments, c.Header.Title, c.Header.PagePreview });
            Assert.Equal(new[] { "Title|string|title", "Author|string|author" },
                c.Header.Columns.Select(h => h.Caption + "|" + h.DataType + "|" + h.DctmName));
            Assert.Equal(2, c.DataFiles.Rows.Count);
            Assert.Equal(new object[] { "A", "X" }, c.DataFiles.Rows[0].ItemArray);
            Assert.Equal(new object[] { "B", DBNull.Value }, c.DataFiles.Rows[1].ItemArray);
        }

        [Fact]
        public void RepeatedColumnGetsSuffixAndRepeatedElementLinesUp()
        {
            FileCatalog c = Load(Header("title", "title", "title") + "<file><title>a</title><title>b</title><title>c</title></file>");

            Assert.Equal(new[] { "title", "title1", "title2" }, c.Header.Columns.Select(h => h.DctmName));
            Assert.Equal(new object[] { "a", "b", "c" }, c.DataFiles.Rows[0].ItemArray);
        }

        [Fact]
        public void LinkKeepsUrlAndUnmatchedElementIsDropped()
        {
            FileCatalog c = Load(Header("link") + "<file><link link='http://x.example/a.pdf'>A</link><extra>e</extra></file>");

            Assert.Equal(new object[] { "http://x.example/a.pdf" }, c.DataFiles.Rows[0].ItemArray);
        }

        [Fact]
        public void DateTakesYyyyMMddAndNulldateIsMinValue()
        {
            FileCatalog c = Load(Header("a_date", "b_date") + "<file><a_date>20230415</a_date><b_date>nulldate</b_date></file>");

            Assert.Equal(new object[] { new DateTime(2023, 4, 15), DateTime.MinValue }, c.DataFiles.Rows[0].ItemArray);
        }

        [Fact]
        public void WithoutHeaderEveryRowIsEmpty()
        {
            FileCatalog c = Load("<file><title>A</title></file><file/>");

            Assert.Equal(2, c.DataFiles.Rows.Count);
            Assert.All(c.DataFiles.Rows.Cast<System.Data.DataRow>(), r => Assert.Empty(r.ItemArray));
        }

        [Theory]
        [InlineData("20231301")]
        [InlineData("2023")]
        public void ImpossibleOrShortDateLeavesTheCellEmpty(string value)
        {
            FileCatalog c = Load(Header("a_date") + "<file><a_date>" + value + "</a_date></file>");

            Assert.Equal(new object[] { DBNull.Value }, c.DataFiles.Rows[0].ItemArray);
        }
    }
}

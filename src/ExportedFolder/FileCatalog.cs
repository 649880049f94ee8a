/*
 * Loads a fixed XML catalog at construction and turns it into a header description plus a
 * DataTable with one row per file element. The header element's column children define the table's
 * columns, with repeated names made distinct by a numeric suffix. Each file element's children are
 * then matched to those columns by name, using the same suffix scheme, so repeated children line
 * up with repeated columns. Values under names containing "_date" are turned into DateTime where
 * possible, and the small classes below hold the parsed header, columns and per-file fields.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Xml;

namespace ExportedFolder
{
    public class FileCatalog: XmlDocument
    {
        public FileCatalog()
        {
            // The path is relative, so it resolves against the process's current directory; a
            // missing or malformed file makes Load throw and no catalog is built.
            this.Load("ext\\file_catalog.xml");

            Header = new CatalogHeader();
            DataFiles = new DataTable("Files");

            // Without a header element no columns are created, so no file child matches a column
            // and every row stays empty.
            XmlNode headerNode = this.DocumentElement.SelectSingleNode("header");

            if (headerNode != null)
            {
                Header.Unit = GetNodeAttribute(headerNode, "unit");
                Header.MojId = GetNodeAttribute(headerNode, "mojid");
                Header.Comments = GetNodeAttribute(headerNode, "comments");
                Header.Title = GetNodeAttribute(headerNode, "title");
                // Only the exact, case-sensitive text "true" sets the flag; a missing attribute
                // gives an empty string and so false.
                Header.PagePreview = GetNodeAttribute(headerNode, "pagepreview") == "true";

                XmlNodeList colNodeList = headerNode.SelectNodes("column");

                foreach (XmlNode colNode in colNodeList)
                {
                    CatalogColumnHeader colHeader = new CatalogColumnHeader();

                    colHeader.Caption = GetNodeAttribute(colNode, "caption");
                    colHeader.DataType = GetNodeAttribute(colNode, "dataType");

                    // Three columns whose text is "title" become "title", "title1" and "title2";
                    // the loop keeps counting until a free name is found.
                    int unique = 1;
                    string baseName = GetNodeText(colNode);
                    string dName = baseName;
                    while (DataFiles.Columns.Contains(dName))
                        dName = string.Format("{0}{1}", baseName, unique++);

                    colHeader.DctmName = dName;
                    Header.Columns.Add(colHeader);

                    DataColumn dCol = DataFiles.Columns.Add(colHeader.DctmName);
                    // Values stored in these DateTime columns must be convertible to DateTime,
                    // which is why the parsing below replaces unusable text with DBNull.
                    if (dCol.ColumnName.Contains("_date"))
                        dCol.DataType = typeof(DateTime);
                }

            }

            XmlNodeList fileNodeList = this.DocumentElement.SelectNodes("file");

            foreach (XmlNode fileNode in fileNodeList)
            {
                DataRow dr = DataFiles.NewRow();

                // Tracks names already seen within this one file element only, so two author
                // children become "author" and "author1" and match the suffixed header columns.
                List<string> nodesEncontrados = new List<string>();

                CatalogFile catalogFile = new CatalogFile();

                XmlNodeList fileChildNodes = fileNode.ChildNodes;

                foreach (XmlNode fileChildNode in fileChildNodes)
                {
                    string name = fileChildNode.Name;

                    int unique = 1;

                    while (nodesEncontrados.IndexOf(name) >= 0)
                        name = string.Format("{0}{1}", fileChildNode.Name, unique++);

                    nodesEncontrados.Add(name);

                    // Children whose suffixed name has no column are ignored.
                    if (DataFiles.Columns.Contains(name))
                    {
                        // Only the first link child lands here; its cell takes the element's link
                        // attribute, while its text becomes the link title.
                        if (name == "link")
                        {
                            dr["link"] = catalogFile.Link.Url = GetNodeAttribute(fileChildNode, "link");
                            catalogFile.Link.Title = GetNodeText(fileChildNode);
                        }
                        else
                        {
                            object val = GetNodeText(fileChildNode);

                            // Only values of at least 8 characters are treated as dates; shorter
                            // text under a "_date" name stays a string and is checked below.
                            if (name.Contains("_date") && val.ToString().Length >= 8)
                            {
                                // The literal "nulldate" gives DateTime.MinValue rather than an
                                // empty cell.
                                if (val.ToString() == "nulldate")
                                {
                                    val = DateTime.MinValue;
                                }
                                else
                                {
                                    int intYear, intMonth, intDay;
                                    // The first four characters are read as year, the next two as
                                    // month and the next two as day; anything after the eighth
                                    // character is ignored.
                                    if (int.TryParse(val.ToString().Substring(0, 4), out intYear) &&
                                        int.TryParse(val.ToString().Substring(4, 2), out intMonth) &&
                                        int.TryParse(val.ToString().Substring(6, 2), out intDay))
                                    {
                                        // An out-of-range part such as month 13 makes the
                                        // constructor throw; the exception is swallowed and the
                                        // raw string is kept, to be checked below.
                                        try
                                        {
                                            val = new DateTime(intYear, intMonth, intDay);
                                        }
                                        catch { }
                                    }
                                }
                            }
                            
                            // A "_date" value still held as text that is no date at all leaves the
                            // cell empty instead of failing the whole catalog.
                            if (name.Contains("_date") && val is string text && !DateTime.TryParse(text, out _))
                                val = DBNull.Value;

                            catalogFile.DctmFields.Add(new DctmField() { Name = name, Value = val });
                            dr[name] = val;
                        }
                    }
                }
                // The row is added even when none of its children matched a column.
                DataFiles.Rows.Add(dr);
            }
        }

        /// <summary>
        /// Returns an empty string for a null node or an absent attribute, so callers never receive
        /// null.
        /// </summary>
        private string GetNodeAttribute(XmlNode node, string attrName)
        {
            if (node != null)
            {
                XmlAttribute attr = node.Attributes[attrName];
                if (attr != null)
                    return attr.Value;
            }
            return string.Empty;
        }

        private int ParseInt(string str, int def)
        {
            int val;
            if (int.TryParse(str, out val))
                return val;
            return def;
        }

        /// <summary>
        /// InnerText joins the text of all descendants, so nested markup is flattened into one
        /// string.
        /// </summary>
        private string GetNodeText(XmlNode node)
        {
            if (node != null)
                return node.InnerText;
            return string.Empty;
        }

        public CatalogHeader Header { get; set; }
        public DataTable DataFiles { get; set; }
    }


    public class CatalogHeader
    {
        /// <summary>
        /// Kept in header order; each entry's DctmName equals the name of its column in DataFiles.
        /// </summary>
        public List<CatalogColumnHeader> Columns;

        public string Unit { get; set; }
        public string Title { get; set; }
        public string Comments { get; set; }
        public string MojId { get; set; }
        public bool PagePreview { get; set; }

        public CatalogHeader()
        {
            Columns = new List<CatalogColumnHeader>();
        }
    }

    public class CatalogColumnHeader
    {
        public string Caption { get; set; }
        public string DataType { get; set; }
        public string DctmName { get; set; }
    }

    public class CatalogFile
    {
        /// <summary>
        /// Holds one entry per matched child other than the link, in document order.
        /// </summary>
        public List<DctmField> DctmFields { get; set; }
        public CatalogLinkName Link { get; set; }

        public CatalogFile()
        {
            Link = new CatalogLinkName();
            DctmFields = new List<DctmField>();
        }
    }

    public class DctmField
    {
        public string Name { get; set; }
        /// <summary>
        /// Holds a DateTime, DBNull.Value or the raw text, depending on how the value was parsed.
        /// </summary>
        public object Value { get; set; }
    }

    public class CatalogLinkName
    {
        public string Url { get; set; }
        public string Title { get; set; }
    }

}

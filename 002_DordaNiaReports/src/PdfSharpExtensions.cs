/*
 * MigraDoc extension helpers that add tables and paragraphs to sections and table cells. The table
 * builders add columns and rows in one call. AddTableWithColumns also writes a header row from a
 * column dictionary and hands the table and header row to optional callbacks for styling. The
 * paragraph helpers either bold the new paragraph or skip empty text entirely.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;

namespace DordaNia.Reports
{
    public static class PdfSharpExtensions
    {
        /// <summary>
        /// Columns are added with no width and rows with no cells filled; the table holds one row
        /// unless told otherwise, so callers can fill row 0 at once.
        /// </summary>
        public static Table AddTable(this Section section, int columns = 0, int rows = 1)
        {
            var table = section.AddTable();

            for (int i = 0; i < columns; i++)
            {
                table.AddColumn();
            }

            for (int i = 0; i < rows; i++)
            {
                table.AddRow();
            }

            return table;
        }

        /// <summary>
        /// Each dictionary key becomes header text and each value becomes that column's width.
        /// Columns and header cells both follow the dictionary's enumeration order. onTableAdded
        /// runs once the columns exist but before any row is added, so it can set table-level
        /// formatting.
        /// </summary>
        public static Table AddTableWithColumns(this Section section, IDictionary<string, Unit> columns, Action<Table> onTableAdded = null, Action<Row> applyHeaderRowStyle = null)
        {
            var table = section.AddTable();

            foreach (var col in columns)
            {
                table.AddColumn(col.Value);
            }

            onTableAdded?.Invoke(table);

            // Header Row
            var headerRow = table.AddRow();
            // Header cell i gets the i-th key. ElementAt walks Keys again on every pass, so this
            // relies on Keys enumerating in the same order as the column loop above.
            for (int i = 0; i < columns.Count; i++)
            {
                headerRow[i].AddParagraph(columns.Keys.ElementAt(i));
            }

            // The style callback receives the header row after all its text is in place, so it can
            // restyle the cells and paragraphs that now exist.
            applyHeaderRowStyle?.Invoke(headerRow);

            return table;
        }

        public static Paragraph AddBoldParagraph(this Section section, string text)
        {
            var paragraph = section.AddParagraph(text);
            paragraph.Format.Font.Bold = true;
            return paragraph;
        }

        public static Paragraph AddBoldParagraph(this Cell cell, string text)
        {
            var paragraph = cell.AddParagraph(text);
            paragraph.Format.Font.Bold = true;
            return paragraph;
        }

        /// <summary>
        /// Null or empty text adds nothing and the callback is not called. Whitespace-only text
        /// passes the check and is added as a paragraph.
        /// </summary>
        public static void AddParagraphIfNotEmpty(this Section section, string text, Action<Paragraph> callback = null)
        {
            if (string.IsNullOrEmpty(text))
                return;

            var paragraph = section.AddParagraph(text);

            callback?.Invoke(paragraph);
        }

        public static void AddParagraphIfNotEmpty(this Cell cell, string text, Action<Paragraph> callback = null)
        {
            if (string.IsNullOrEmpty(text))
                return;

            var paragraph = cell.AddParagraph(text);

            callback?.Invoke(paragraph);
        }
    }
}

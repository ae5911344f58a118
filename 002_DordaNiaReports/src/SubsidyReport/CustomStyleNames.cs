/*
 * Gathers the style names as constants so each style is defined and applied under one spelling;
 * DefaultStyle reuses "Normal", the name MigraDoc gives its base style.
 */
namespace DordaNia.Reports.SubsidyReport
{
    internal struct CustomStyleNames
    {
        public const string DefaultStyle = "Normal";
        public const string PageHeader = "PageHeader";
        public const string GroupHeader = "GroupHeader";
        public const string TableHeader = "TableHeader";
        public const string TableRow = "TableRow";
        public const string TableRowSmall = "TableRowSmall";
        public const string InfoTextItalic = "InfoTextItalic";
        public const string LabelParagraph = "LabelParagraph";
        public const string ValueParagraph = "ValueParagraph";
    }
}

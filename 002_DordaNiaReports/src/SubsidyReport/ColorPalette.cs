using MigraDoc.DocumentObjectModel;

namespace DordaNia.Reports.SubsidyReport
{
    /// <summary>
    /// Defines commonly use color shades used on various tables and report elements
    /// </summary>
    struct ColorPalette
    {
        /// <summary>
        /// Colours take alpha first, then red, green and blue, so 255 makes each shade fully
        /// opaque.
        /// </summary>
        public static readonly Color TableHeaderBackground = new Color(255, 219, 229, 241);
        public static readonly Color TableRowOdd = new Color(255, 237, 237, 237);
        public static readonly Color TableRowEven = Color.Parse("White");
        public static readonly Color Grey = new Color(255, 166, 166, 166);
        public static readonly Color DangerRed = new Color(255, 232, 76, 61);
        public static readonly Color SuccessGreen = new Color(255, 40, 167, 69);
    }
}

using System;
using System.Collections.Concurrent;
using System.IO;
using PdfSharp.Fonts;

namespace DordaNia.Reports.Utils.Pdf
{
    /// <summary>
    /// Serves PDFsharp the DejaVu fonts of Debian's fonts-dejavu-core: Courier (New) and other
    /// fixed-width names get DejaVu Sans Mono, every other family (Verdana, Arial, ...) DejaVu
    /// Sans. Bold has its own file; italic is slanted by PDFsharp.
    /// </summary>
    public class DejaVuFontResolver : IFontResolver
    {
        public const string DefaultFontDirectory = "/usr/share/fonts/truetype/dejavu";

        private static readonly object RegisterLock = new object();

        private readonly ConcurrentDictionary<string, byte[]> _fonts = new ConcurrentDictionary<string, byte[]>();

        public DejaVuFontResolver(string fontDirectory = DefaultFontDirectory)
        {
            FontDirectory = fontDirectory;
        }

        public string FontDirectory { get; }

        /// <summary>
        /// Sets the resolver for the application unless one is set already. PDFsharp takes it only
        /// before the first font is used, so this runs before a document is built.
        /// </summary>
        public static void Register()
        {
            lock (RegisterLock)
            {
                if (GlobalFontSettings.FontResolver == null)
                {
                    GlobalFontSettings.FontResolver = new DejaVuFontResolver();
                }
            }
        }

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
        {
            var face = IsMonospace(familyName) ? "DejaVuSansMono" : "DejaVuSans";
            return new FontResolverInfo(isBold ? face + "-Bold" : face, false, isItalic);
        }

        public byte[] GetFont(string faceName)
        {
            return _fonts.GetOrAdd(faceName, name => File.ReadAllBytes(Path.Combine(FontDirectory, name + ".ttf")));
        }

        private static bool IsMonospace(string familyName)
        {
            return familyName != null &&
                   (familyName.StartsWith("Courier", StringComparison.OrdinalIgnoreCase) ||
                    familyName.IndexOf("Mono", StringComparison.OrdinalIgnoreCase) >= 0);
        }
    }
}

// Stand-in for the outside Ascii85 encoder class that the program calls (no served package builds for net48).
using System.Text;

namespace Ascii85
{
    public class Ascii85
    {
        /// <summary>When set, the encoded text is wrapped in the &lt;~ ~&gt; marks.</summary>
        public bool EnforceMarks { get; set; } = true;

        /// <summary>Each 4 bytes become 5 characters from '!' to 'u'; a full zero group becomes 'z'.</summary>
        public string Encode(byte[] data)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < data.Length; i += 4)
            {
                int n = System.Math.Min(4, data.Length - i);
                uint value = 0;
                for (int j = 0; j < 4; j++)
                    value = (value << 8) | (j < n ? data[i + j] : (byte)0);
                if (value == 0 && n == 4) { sb.Append('z'); continue; }
                var chars = new char[5];
                for (int j = 4; j >= 0; j--) { chars[j] = (char)(value % 85 + '!'); value /= 85; }
                sb.Append(chars, 0, n + 1);
            }
            return EnforceMarks ? "<~" + sb + "~>" : sb.ToString();
        }
    }
}

// Stands for the MTGC combo box (KryptonComboBox): a ComboBox that also takes the designer's OrderBy settings.
using System.Windows.Forms;

namespace MTGCCombobox
{
    public class KryptonComboBox : ComboBox
    {
        public string OrderByField { get; set; }
        public string OrderByMember { get; set; }
        public string OrderByOrder { get; set; }
    }
}

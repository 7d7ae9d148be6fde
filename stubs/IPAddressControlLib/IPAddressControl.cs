// Stand-in for the outside library IPAddressControlLib, which no registry serves: only what the project
// calls. IPAddressControl is a text box holding a dotted IP address ("a.b.c.d"): it takes digits and dots only.
using System.Windows.Forms;

namespace IPAddressControlLib
{
    public class IPAddressControl : TextBox
    {
        public IPAddressControl()
        {
            MaxLength = 15;
        }

        /// <summary>Kept as set: this box has no inner fields for Tab to move between.</summary>
        public bool AllowInternalTab { get; set; }

        public bool AutoHeight
        {
            get { return AutoSize; }
            set { AutoSize = value; }
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '.')
                e.Handled = true;
            base.OnKeyPress(e);
        }
    }
}

/*
 * Header for a form's second page; setNumPage writes the given text into the page-number field.
 */
using System.Windows.Forms;


namespace TALDERA
{
    public partial class ucPageDeuxHeader : System.Windows.Forms.UserControl
    {
        public ucPageDeuxHeader()
        {
            InitializeComponent();
        }
        public void setNumPage(string s)
        {
            ucChamp1.textBox1.Text = s;
        }
    }
}

/*
 * User control for the customer list whose constructor runs the designer setup.
 */
using System.Windows.Forms;

namespace Customers
{
    public partial class utcCustomerList : UserControl
    {
        public utcCustomerList()
        {
            InitializeComponent();
        }
    }
}

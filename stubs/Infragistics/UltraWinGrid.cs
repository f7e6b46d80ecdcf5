// Stand-in for Infragistics.Win.UltraWinGrid: the grid, on a System.Windows.Forms.DataGridView.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGrid : DataGridView
    {
    }
}

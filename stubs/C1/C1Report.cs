// Stand-in for ComponentOne C1Report and C1PrintPreview: the report engine and the print preview
// with its tool bar buttons. The program only declares them (frmCompany), so they are plain: the
// preview is a System.Windows.Forms.PrintPreviewControl, the report and the buttons components.
using System.ComponentModel;
using System.Windows.Forms;

namespace C1.Win.C1Report
{
    public class C1Report : Component
    {
    }
}

namespace C1.Win.C1PrintPreview
{
    public class C1PrintPreview : PrintPreviewControl
    {
    }

    public class PreviewToolBarButton : Component
    {
    }
}

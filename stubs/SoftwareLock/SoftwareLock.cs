// Stand-in for the SoftwareLock licence check. The program only declares one (frmMain.SL) and
// reads nothing from it, so it is an empty class: it holds no key and knows no registration.
namespace SoftwareLock
{
    public class SoftwareLock
    {
    }
}

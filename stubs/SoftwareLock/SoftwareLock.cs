// Stand-in for the SoftwareLock licence check. It holds no key and knows no registration, so it
// always reports the copy as unregistered.
namespace SoftwareLock
{
    public class SoftwareLock
    {
        public bool Registered
        {
            get { return false; }
        }
    }
}

// Stand-in for the COM component DiskID.LIBWARP, which can't be had here: this machine's disk id,
// taken from the id that the system keeps for the machine.
using System.IO;

namespace DiskID
{
    public class LIBWARP
    {
        public string DiskID()
        {
            foreach (var file in new[] { "/etc/machine-id", "/var/lib/dbus/machine-id" })
                if (File.Exists(file))
                    return File.ReadAllText(file).Trim();
            return "";
        }
    }
}

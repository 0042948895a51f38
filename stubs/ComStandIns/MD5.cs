// Stand-in for the COM component MD5.GetMD5Class, which can't be had here: the MD5 of a text, in hex.
using System.Security.Cryptography;
using System.Text;

namespace MD5
{
    public interface GetMD5
    {
        string MD5(string Text);
    }

    public class GetMD5Class : GetMD5
    {
        public string MD5(string Text)
        {
            using (var md5 = System.Security.Cryptography.MD5.Create())
            {
                var hex = new StringBuilder();
                foreach (byte b in md5.ComputeHash(Encoding.Default.GetBytes(Text ?? "")))
                    hex.Append(b.ToString("X2"));
                return hex.ToString();
            }
        }
    }
}

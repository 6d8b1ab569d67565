// Stand-in for iMIS's business-object API (namespace Asi.iBO.SystemConfig), which can't be had
// here. Its encoding of the UserID cookie is its own choice: Base64 of the UTF-8 text.
using System;
using System.Text;

namespace Asi.iBO.SystemConfig
{
    public class Secure
    {
        public string Decrypt(string text)
        {
            return Encoding.UTF8.GetString(Convert.FromBase64String(text));
        }
    }
}

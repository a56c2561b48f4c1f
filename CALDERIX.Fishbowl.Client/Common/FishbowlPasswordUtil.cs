using System;
using System.Security.Cryptography;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Common
{
    public static class FishbowlPasswordUtil
    {
        /// <summary>
        /// The form the server compares a login with: Base64 of the MD5 digest of the password's
        /// UTF-8 bytes.
        /// </summary>
        public static string Hash(string Password)
        {
            using (var md5 = MD5.Create())
            {
                return Convert.ToBase64String(md5.ComputeHash(Encoding.UTF8.GetBytes(Password ?? "")));
            }
        }
    }
}

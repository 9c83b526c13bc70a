/*
 * Provides per-character modular exponentiation with a caller-supplied exponent and modulus, a
 * hyphen-joining helper and an MD5 hex digest. MaHoa raises each UTF-16 code to e mod n, stores
 * each result as one char and Base64-encodes the UTF-16 bytes; GiaiMa undoes the encoding and
 * raises each code to d mod n.
 */
using System;
using System.Security.Cryptography;
using System.Text;

namespace Raltavik
{
    public class mahoa
    {
        /// <summary>
        /// Left-to-right square-and-multiply: the bits of e are stored least significant first and
        /// read back from the top. For m 3, e 5, n 7 the bits are 1,0,1 and result goes 3, 2, 5,
        /// which is 243 mod 7. Products are taken in long, so an int-sized n cannot overflow before
        /// the reduction.
        /// </summary>
        public int mod(int m, int e, int n)
        {
            int[] bits = new int[100];
            int count = 0;
            do
            {
                bits[count] = e % 2;
                count++;
                e /= 2;
            } while (e != 0);

            int result = 1;
            for (int i = count - 1; i >= 0; i--)
            {
                result = (int)((long)result * result % n);
                if (bits[i] == 1) result = (int)((long)result * m % n);
            }
            return result;
        }

        /// <summary>
        /// Joins values with hyphens, so {3, 15, 7} becomes "3-15-7"; an empty array throws when
        /// a[a.Length - 1] is read.
        /// </summary>
        public string chuoi(int[] a)
        {
            string result = "";
            for (int i = 0; i < a.Length - 1; i++)
            {
                result = result + a[i].ToString() + "-";
            }
            result += a[a.Length - 1].ToString();
            return result;
        }

        public string MaHoa(string s, int e, int n)
        {
            int[] codes = new int[s.Length];
            for (int i = 0; i < s.Length; i++)
            {
                codes[i] = s[i];
                // Each code must be below n to be a residue modulo n.
                if (codes[i] >= n) throw new ArgumentOutOfRangeException(nameof(s));
            }

            int[] encrypted = new int[codes.Length];
            for (int i = 0; i < codes.Length; i++)
            {
                encrypted[i] = mod(codes[i], e, n);
            }

            string text = "";
            for (int i = 0; i < codes.Length; i++)
            {
                // Each result is kept as one char, so a result only survives when n is at most
                // 65536.
                text += (char)encrypted[i];
            }

            byte[] bytes = Encoding.Unicode.GetBytes(text);
            return Convert.ToBase64String(bytes);
        }

        public string GiaiMa(string s, int d, int n)
        {
            string text = Encoding.Unicode.GetString(Convert.FromBase64String(s));
            int[] codes = new int[text.Length];
            for (int i = 0; i < text.Length; i++)
            {
                codes[i] = text[i];
            }

            int[] decrypted = new int[codes.Length];
            for (int i = 0; i < decrypted.Length; i++)
            {
                decrypted[i] = mod(codes[i], d, n);
            }

            string result = "";
            for (int i = 0; i < decrypted.Length; i++)
            {
                result += (char)decrypted[i];
            }
            return result;
        }

        // Passwords are stored as this value: the MD5 of the UTF-8 text, as 32 lowercase hex digits.
        public static string md5(string s)
        {
            using (MD5 h = MD5.Create())
            {
                // A null input is hashed as the empty string.
                byte[] hash = h.ComputeHash(Encoding.UTF8.GetBytes(s ?? ""));
                StringBuilder sb = new StringBuilder();
                foreach (byte b in hash)
                {
                    sb.Append(b.ToString("x2"));
                }
                return sb.ToString();
            }
        }
    }
}

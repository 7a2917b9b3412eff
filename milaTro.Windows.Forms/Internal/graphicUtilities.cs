/*
 * Converts between Color values and "#RRGGBB" strings with hand-written hex routines. ColorToHex
 * pads each channel to two digits with IntToHex. HexToColor splits the string into three pairs and
 * parses each with HexToInt. Malformed input falls back to White or to 0 instead of throwing.
 */
using milaTro.Windows.Forms;
using System;
using System.Drawing;

namespace milaTro.Windows.Forms.Internal
{
    static class graphicUtilities
    {
        public static string ColorToHex(Color actColor)
        {
            return "#" + IntToHex(actColor.R, 2) + IntToHex(actColor.G, 2) + IntToHex(actColor.B, 2);
        }
        /// <summary>
        /// Only the exact "#RRGGBB" form is parsed. A wrong length, a missing '#', or a caught
        /// exception such as one from a null string returns White. Invalid digits only zero their
        /// own channel, so "#GG00FF" gives blue.
        /// </summary>
        public static Color HexToColor(string hexString)
        {
            try
            {
                int actRed = 0;
                int actGreen = 0;
                int actBlue = 0;
                if (hexString.StartsWith("#") && hexString.Length == 7)
                {
                    actRed = HexToInt(hexString.Substring(1, 2));
                    actGreen = HexToInt(hexString.Substring(3, 2));
                    actBlue = HexToInt(hexString.Substring(5, 2));
                    return Color.FromArgb(actRed, actGreen, actBlue);
                }
                else
                {
                    return Color.White;
                }
            }
            catch
            {
                return Color.White;
            }
        }
        /// <summary>
        /// Adds each digit times 16 to the power of its distance from the right end, ignoring case,
        /// so "1A" gives 16 + 10 = 26. An empty string gives 0, and any non-hex character makes the
        /// whole result 0.
        /// </summary>
        public static int HexToInt(string hexstr)
        {
            int Value = 0;
            hexstr = hexstr.ToUpper();
            char[] hex1 = hexstr.ToCharArray();
            for (int i = hex1.Length - 1; i >= 0; i--)
            {
                if (hex1[i] >= '0' && hex1[i] <= '9')
                {
                    Value += (hex1[i] - '0') * (int)Math.Pow(16, hex1.Length - 1 - i);
                }
                else if (hex1[i] >= 'A' && hex1[i] <= 'F')
                {
                    Value += (hex1[i] - 'A' + 10) * (int)Math.Pow(16, hex1.Length - 1 - i);
                }
                else
                {
                    return 0;
                }
            }
            return Value;
        }
        /// <summary>
        /// Digit j is (hexint mod 16^j) / 16^(j-1), collected least significant first and then
        /// reversed, so 0 gives "0" and 255 gives "FF".
        /// </summary>
        public static string IntToHex(int hexint)
        {
            int j = 1;
            string res = "";
            while (hexint + 15 > Math.Pow(16, j - 1))
            {
                // Restbestimmung
                int i = (int)(hexint % Math.Pow(16, j));
                i = (int)(i / Math.Pow(16, j - 1));
                if (i <= 9)
                {
                    // Ziffer
                    res = res + (char)(i + 0x30);
                }
                else
                {
                    // Buchstaben
                    res = res + (char)(i + 0x37);
                }
                hexint = hexint - i;
                j = j + 1;
            }
            return ReverseString(res);
        }
        /// <summary>
        /// Pads with zeros on the left but never truncates: (10, 2) gives "0A" and (300, 2) stays
        /// "12C".
        /// </summary>
        public static string IntToHex(int hexint, int length)
        {
            string str = IntToHex(hexint);
            string res = "";
            if (str.Length < length)
            {
                for (int i = 0; i < length - str.Length; i++)
                {
                    res += "0";
                }
            }
            return res + str;
        }
        public static string ReverseString(string inStr)
        {
            string res = "";
            for (int i = inStr.Length - 1; i >= 0; i--)
            {
                res = res + inStr[i];
            }
            return res;
        }
    }
}

/*
 * Splits a raw command line into arguments: spaces outside double quotes separate them, then
 * quotes are stripped from each piece, with a doubled quote kept as one.
 */
using System.Text;

namespace Welravik.Apps.TWKManager
{
    internal class CommandLineHelper
    {
        public CommandLineHelper()
        {
        }

        public static string[] CreateArgs(string commandLine)
        {
            StringBuilder sb = new StringBuilder(commandLine);
            bool inQuote = false;

            // Unquoted spaces become newlines so Split can cut there; repeated spaces leave empty
            // pieces, which RemoveEmptyEntries drops.
            for (int index = 0; index <= sb.Length - 1; index++)
            {
                if (sb[index].Equals('"'))
                    inQuote = !inQuote;
                if (sb[index].Equals(' ') && !inQuote)
                    sb[index] = '\n';
            }

            string[] list = sb.ToString().Split(new char[] { '\n' }, System.StringSplitOptions.RemoveEmptyEntries);

            for (int argc = 0; argc <= list.Length - 1; argc++)
                list[argc] = ClearQuotes(list[argc]);

            return list;
        }

        private static string ClearQuotes(string stringWithQuotes)
        {
            int quote = stringWithQuotes.IndexOf('"');
            if (quote == -1)
                return stringWithQuotes;

            StringBuilder sb = new StringBuilder(stringWithQuotes);
            int index;
            for (index = quote; index < sb.Length; index++)
            {
                if (sb[index].Equals('"'))
                {
                    if (index != sb.Length - 1 && sb[index + 1].Equals('"'))
                        index += 1;
                    // Decrement runs first, so index + 1 is the original position and Max picks
                    // it: that quote is removed and the loop resumes on the character that moved
                    // into its place. With the skip above, a""b becomes a"b and "x" becomes x.
                    sb.Remove(System.Math.Max(System.Threading.Interlocked.Decrement(ref index), index + 1), 1);
                }
            }

            return sb.ToString();
        }
    }
}

// Stand-in for DOSUTILITYLib.DosUtility (COM, dot-matrix printing): md chooses the printer (a port,
// share or file path), cpi and selectCartimex send the printer's escape codes, print sends the text.
// Everything is written to the chosen printer path as raw bytes.
using System.IO;
using System.Text;

namespace DOSUTILITYLib
{
    public static class DosUtility
    {
        private static string printer;

        /// <summary>The printer (port, share or file) the following output goes to.</summary>
        public static void md(string printerPath) { printer = printerPath; }

        /// <summary>Characters per inch: 3 = 10 cpi, 4 = 12 cpi, 5 = 17 cpi (ESC P, ESC M, SI).</summary>
        public static void cpi(int mode)
        {
            Write(mode == 3 ? "\x1bP" : mode == 5 ? "\x0f" : "\x1bM");
        }

        /// <summary>Resets the printer to its default character set (ESC @).</summary>
        public static void selectCartimex() { Write("\x1b@"); }

        public static void print(string text) { Write(text); }

        private static void Write(string text)
        {
            if (string.IsNullOrEmpty(printer)) return;
            byte[] bytes = Encoding.ASCII.GetBytes(text);
            using (var stream = new FileStream(printer, FileMode.Append, FileAccess.Write)) stream.Write(bytes, 0, bytes.Length);
        }
    }
}

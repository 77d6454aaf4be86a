// Stand-in for Scripting.TextStream of the Scripting Runtime COM library (no COM here): a text
// file read line by line or written, through StreamReader/StreamWriter.
using System.IO;

namespace Scripting
{
    public class TextStream
    {
        private readonly StreamReader reader;
        private readonly StreamWriter writer;

        internal TextStream(string fileName, IOMode mode, bool create)
        {
            if (mode == IOMode.ForReading) reader = new StreamReader(fileName, true);
            else
            {
                if (!create && !File.Exists(fileName)) throw new FileNotFoundException("File not found", fileName);
                writer = new StreamWriter(fileName, mode == IOMode.ForAppending);
            }
        }

        public bool AtEndOfStream { get { return reader.EndOfStream; } }

        public string ReadLine() { return reader.ReadLine(); }

        public string ReadAll() { return reader.ReadToEnd(); }

        public void Write(string Text) { writer.Write(Text); }

        public void WriteLine(string Text = "") { writer.WriteLine(Text); }

        public void Close()
        {
            if (reader != null) reader.Dispose();
            if (writer != null) writer.Dispose();
        }
    }
}

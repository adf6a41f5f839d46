// Stand-in for the Windows scripting runtime's Scripting.FileSystemObject, which this machine
// (no COM) does not have. Only the members the toolbar calls, doing real file I/O.
using System.IO;
using System.Runtime.InteropServices;

namespace Stubs
{
    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        // Mode 1 is ForReading, the only mode the toolbar opens a file with.
        public TextStream OpenTextFile(string path, int mode = 1)
        {
            return new TextStream(new StreamReader(path), null);
        }

        public TextStream CreateTextFile(string path, bool overwrite = true)
        {
            return new TextStream(null, new StreamWriter(new FileStream(path, overwrite ? FileMode.Create : FileMode.CreateNew)));
        }
    }

    public class TextStream
    {
        private readonly StreamReader reader;
        private readonly StreamWriter writer;

        internal TextStream(StreamReader reader, StreamWriter writer)
        {
            this.reader = reader;
            this.writer = writer;
        }

        // Like the real one, reading past the end is an error, not an empty line.
        public string ReadLine()
        {
            string line = reader.ReadLine();
            if (line == null)
                throw new EndOfStreamException("Input past end of file");
            return line;
        }

        public void WriteLine(string text = "")
        {
            writer.WriteLine(text);
        }

        public void Close()
        {
            if (reader != null) reader.Close();
            if (writer != null) writer.Close();
        }
    }
}

// Stand-in for the Java runtime classes of Mono.Android (Java.Lang, Java.IO) that EmployeeAppDroid calls.
// Runtime.Exec really starts the program (found on this machine's PATH) and hands its stdin/stdout over as the
// Java process streams; a program that can't be started gives Java.IO.IOException, as on a device.
using System.IO;
using System.Text;

namespace Java.Lang
{
    public class Exception : System.Exception
    {
        public Exception() { }
        public Exception(string message) : base(message) { }
    }

    public class Runtime
    {
        static readonly Runtime runtime = new Runtime();

        public static Runtime GetRuntime() => runtime;

        public Process Exec(string prog)
        {
            var info = new System.Diagnostics.ProcessStartInfo(prog)
            {
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                RedirectStandardError = true
            };
            try
            {
                return new Process(System.Diagnostics.Process.Start(info));
            }
            catch (System.ComponentModel.Win32Exception)
            {
                throw new Java.IO.IOException("Cannot run program \"" + prog + "\": error=2, No such file or directory");
            }
        }
    }

    public class Process
    {
        readonly System.Diagnostics.Process process;

        internal Process(System.Diagnostics.Process process) { this.process = process; }

        public Stream OutputStream => process.StandardInput.BaseStream;
        public Stream InputStream => process.StandardOutput.BaseStream;
    }
}

namespace Java.IO
{
    public class IOException : Java.Lang.Exception
    {
        public IOException(string message) : base(message) { }
    }

    public class File
    {
        public File(string pathname) { Path = pathname; }

        public string Path { get; }
        public string AbsolutePath => System.IO.Path.GetFullPath(Path);
    }

    public class DataOutputStream
    {
        readonly Stream stream;

        public DataOutputStream(Stream stream) { this.stream = stream; }

        // writes the low byte of each char, as Java's writeBytes does
        public void WriteBytes(string s)
        {
            var bytes = new byte[s.Length];
            for (int i = 0; i < s.Length; i++) bytes[i] = (byte)s[i];
            stream.Write(bytes, 0, bytes.Length);
        }

        public void Flush() => stream.Flush();
    }

    public class DataInputStream
    {
        readonly Stream stream;

        public DataInputStream(Stream stream) { this.stream = stream; }

        // a line up to "\n" (a "\r" before it dropped); null at the end of the stream
        public string ReadLine()
        {
            var line = new StringBuilder();
            int b;
            while ((b = stream.ReadByte()) != -1 && b != '\n') line.Append((char)b);
            if (b == -1 && line.Length == 0) return null;
            return line.ToString().TrimEnd('\r');
        }
    }
}

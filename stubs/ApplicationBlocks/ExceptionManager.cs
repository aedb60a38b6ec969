// Stand-in for Microsoft.ApplicationBlocks.ExceptionManagement: only ExceptionManager.Publish(Exception), which
// the Tracker's Exceptions classes (017, 026) call. It writes the exception to standard error and appends it to
// ExceptionManager.log in the temporary folder.
using System;
using System.IO;

namespace Microsoft.ApplicationBlocks.ExceptionManagement
{
    public sealed class ExceptionManager
    {
        private static readonly object gate = new object();

        private ExceptionManager() { }

        public static void Publish(Exception exception)
        {
            string entry = string.Format("{0:u} {1}{2}", DateTime.Now, exception, Environment.NewLine);
            Console.Error.Write(entry);
            try
            {
                lock (gate)
                    File.AppendAllText(Path.Combine(Path.GetTempPath(), "ExceptionManager.log"), entry);
            }
            catch (IOException) { }
            catch (UnauthorizedAccessException) { }
        }
    }
}

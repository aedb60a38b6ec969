/*
 * Decides whether the device is rooted by starting su, sending it the id command, and checking
 * whether the first reply line reports uid=0. Any Java exception, such as su being absent, yields
 * false.
 */
using System;
using Android.OS;
using EmployeeApp.Helpers.DependencyService;
using Java.IO;
using Java.Lang;
using Java.Lang.Reflect;
using Java.Security;
using Java.Util;
using Xamarin.Forms;

namespace EmployeeApp.Droid.Helpers.DependencyService
{
    public class RootChecker : IRootChecker
    {

        public bool IsRooted()
        {
            bool isRooted = false;
            try
            {
                // Exec throws when no su binary can be started, which lands in the catch and
                // reports not rooted.
                Java.Lang.Process exec = Java.Lang.Runtime.GetRuntime().Exec("su");
                Java.IO.DataOutputStream writer = new Java.IO.DataOutputStream(exec.OutputStream);
                Java.IO.DataInputStream reader = new Java.IO.DataInputStream(exec.InputStream);

                if (writer != null && reader != null)
                {
                    writer.WriteBytes("id\n");
                    writer.Flush();

                    // Blocks until su prints a line; null means the stream ended with no output,
                    // so su is not asked to exit.
                    string currUid = reader.ReadLine();
                    bool exitSu = false;
                    if (null == currUid)
                    {
                        isRooted = false;
                        exitSu = false;
                    }
                    else if (currUid.Contains("uid=0"))
                    {
                        // For example, a reply of "uid=0(root) gid=0(root)" contains uid=0, so the
                        // shell runs as root.
                        isRooted = true;
                        exitSu = true;
                    }
                    else
                    {
                        isRooted = false;
                        exitSu = true;
                    }

                    if (exitSu)
                    {
                        writer.WriteBytes("exit\n");
                        writer.Flush();
                    }
                }
            }
            catch (Java.Lang.Exception e)
            {
                isRooted = false;
            }
            return isRooted;
        }
    }
}

// Stand-in for installutil: Mono's installutil.exe hands its installers no InstallContext and drops the
// /NAME=value arguments, so an installer that reads Context.Parameters cannot run under it.
// "InstallUtil.exe [/NAME=value ...] assembly" runs Install, then Commit, of every [RunInstaller(true)] installer
// in the assembly, with the arguments as Context.Parameters.
using System;
using System.Collections;
using System.ComponentModel;
using System.Configuration.Install;
using System.IO;
using System.Reflection;

static class InstallUtil
{
    static int Main(string[] args)
    {
        InstallContext context = new InstallContext();
        string assembly = null;
        foreach (string arg in args)
        {
            // An absolute path starts with '/' here too: the argument naming a file is the assembly.
            if (File.Exists(arg)) assembly = arg;
            else
            {
                string[] pair = arg.TrimStart('/', '-').Split(new[] { '=' }, 2);
                context.Parameters[pair[0]] = pair.Length > 1 ? pair[1] : "";
            }
        }
        if (assembly == null)
        {
            Console.Error.WriteLine("usage: InstallUtil.exe [/NAME=value ...] assembly");
            return 1;
        }
        foreach (Type t in Assembly.LoadFrom(assembly).GetTypes())
        {
            RunInstallerAttribute run = (RunInstallerAttribute)Attribute.GetCustomAttribute(t, typeof(RunInstallerAttribute));
            if (!t.IsSubclassOf(typeof(Installer)) || run == null || !run.RunInstaller) continue;
            Installer installer = (Installer)Activator.CreateInstance(t);
            installer.Context = context;
            Hashtable state = new Hashtable();
            installer.Install(state);
            installer.Commit(state);
            Console.WriteLine("Installed: " + t.FullName);
        }
        return 0;
    }
}

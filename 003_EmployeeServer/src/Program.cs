/*
 * Starts a .NET Remoting server: it switches to Windows principals, prints the process, thread and
 * account, and loads remoting setup from the config file named by the ConfigFile setting beside
 * the executable. It then reports whether the first channel is secured and waits for ENTER, even
 * after a startup error.
 */
using System;
using System.IO;
using System.Security.Principal;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting.Channels.Tcp;
using System.Threading;
using System.Diagnostics;

namespace EmployeeServer
{
  class Program
  {
    static void Main(string[] args)
    {
      try
      {
        // Must run before Thread.CurrentPrincipal is read, so the identity shown is the Windows
        // account.
        AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal);
        int pid, tid;
        string configfile, machine, info;
        IPrincipal principal = Thread.CurrentPrincipal;
        IIdentity identity = principal.Identity;

        pid = Process.GetCurrentProcess().Id;
        tid = Thread.CurrentThread.ManagedThreadId;
        machine = Environment.MachineName;
        info = String.Format("BusinessServer running on {0}: pid={1}, tid={2}.",
          machine, pid, tid);
        Console.WriteLine("Employee Server starting.");
        Console.WriteLine(info);
        info = String.Format("Running as {0}.", identity.Name);
        Console.WriteLine(info);

        configfile = AppDomain.CurrentDomain.BaseDirectory;
        configfile = Path.Combine(configfile,
          Properties.Settings.Default.ConfigFile);
        // Passing true asks remoting to enforce channel security.
        RemotingConfiguration.Configure(configfile, true);

        // Assumes the first registered channel is a TcpChannel; any other type throws and lands in
        // the catch.
        TcpChannel channel = (TcpChannel)(ChannelServices.RegisteredChannels[0]);
        // Read by reflection, so a channel without IsSecured prints False.
        info = String.Format("Running securely? {0}.", channel.GetType().GetProperty("IsSecured")?.GetValue(channel) ?? false);
        Console.WriteLine(info);
      }
      catch (Exception ex)
      {
        Console.WriteLine("Error: " + ex.ToString());
      }
      Console.WriteLine();
      Console.WriteLine("Press ENTER to halt server...");
      // Blocking here keeps the process, and so its remoting channels, alive.
      Console.ReadLine();
    }
  }
}

using System;
using System.Diagnostics;
using System.IO;
using System.Net.Sockets;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting.Channels.Tcp;
using System.Threading;
using Xunit;

// The servers listen on fixed ports, so the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Tests
{
    /// <summary>
    /// Finds each part's output folder (out/NAME beside this assembly's own) and runs its programs
    /// from that folder, as the README does.
    /// </summary>
    public static class Parts
    {
        public static readonly string Root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."));

        static Parts()
        {
            ChannelServices.RegisterChannel(new TcpClientChannel(), false);
        }

        public static string Out(string name)
        {
            return Path.Combine(Root, "out", name);
        }

        /// <summary>Starts a program in its output folder: "mono EXE ARGUMENTS" unless another command (and no EXE) is given.</summary>
        public static Process Start(string name, string exe, string arguments, string command = "mono", string eventLog = null)
        {
            var info = new ProcessStartInfo(command, (exe == null ? "" : "\"" + exe + "\" ") + arguments) {
                WorkingDirectory = Out(name),
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                RedirectStandardError = true,
            };
            if (eventLog != null) {
                info.EnvironmentVariables["MONO_EVENTLOG_TYPE"] = "local:" + eventLog;
            }
            return Process.Start(info);
        }

        /// <summary>Runs a program to its end, with input as its standard input, and returns its output.</summary>
        public static string Run(string name, string exe, string arguments, string input = "", string command = "mono", string eventLog = null)
        {
            using (Process p = Start(name, exe, arguments, command, eventLog)) {
                p.StandardInput.Write(input);
                p.StandardInput.Close();
                var error = p.StandardError.ReadToEndAsync();
                string output = p.StandardOutput.ReadToEnd();
                if (!p.WaitForExit(60000)) {
                    p.Kill();
                    throw new TimeoutException(exe + " did not end");
                }
                return output + error.Result;
            }
        }

        /// <summary>Starts a server and waits until it listens on port.</summary>
        public static Process StartServer(string name, string exe, string arguments, int port, string command = "mono", string eventLog = null)
        {
            Process server = Start(name, exe, arguments, command, eventLog);
            for (int i = 0; i < 300; i++) {
                try {
                    using (new TcpClient("localhost", port)) {
                        return server;
                    }
                } catch (SocketException) {
                    Thread.Sleep(100);
                }
            }
            server.Kill();
            throw new TimeoutException(exe + " does not listen on " + port);
        }

        public static string TempDirectory()
        {
            string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(path);
            return path;
        }
    }
}

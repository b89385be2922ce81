using System;
using System.Diagnostics;
using System.IO;

namespace Tests
{
    /// <summary>
    /// Finds each part's output folder (out/NAME beside this assembly's own) and runs its programs
    /// with mono, from that folder, as the README does.
    /// </summary>
    public static class Parts
    {
        public static readonly string Root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."));

        public static string Out(string name)
        {
            return Path.Combine(Root, "out", name);
        }

        public static Process Start(string name, string exe, string arguments)
        {
            var info = new ProcessStartInfo("mono", "\"" + exe + "\" " + arguments) {
                WorkingDirectory = Out(name),
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                RedirectStandardError = true,
            };
            return Process.Start(info);
        }

        /// <summary>Runs a program to its end, with input as its standard input, and returns its output.</summary>
        public static string Run(string name, string exe, string arguments, string input = "")
        {
            using (Process p = Start(name, exe, arguments)) {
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
    }
}

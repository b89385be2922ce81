/*
 * Registers GenService with a shell script and runs it under mono-service for one test class, then
 * checks it three ways: its event log files, Ping and Get over TCP on port 8085 compared with
 * running AssemblyReader.exe directly, and the multicast discovery query. GenServiceDebugTests
 * starts it in debug_janet mode instead and lets the JavaClient stub find it by query.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using Xunit;
using Reader = com.ixrivik.janet.genjava.AssemblyReader;

namespace Tests
{
    /// <summary>Registers GenService as the README does and runs it under mono-service.</summary>
    public class GenServiceFixture : IDisposable
    {
        /// <summary>
        /// A fresh temp folder handed to the service as its event log; the log test reads its
        /// Application subfolder.
        /// </summary>
        public readonly string EventLog = Parts.TempDirectory();
        readonly Process service;

        public GenServiceFixture()
        {
            Register();
            // --no-daemon keeps mono-service in this process so it can be killed, and the lock
            // file sits in the fresh folder, clear of other runs.
            service = Parts.StartServer("GenService", "GenService.exe", "--no-daemon -l:" + Path.Combine(EventLog, "lock"), 8085, "mono-service", EventLog);
        }

        /// <summary>Writes GenService's ImagePath, where it finds AssemblyReader.exe, as the README does.</summary>
        public static void Register()
        {
            Parts.Run("GenService", Path.Combine(Parts.Root, "stubs", "register-genservice.sh"), "GenService.exe", command: "bash");
        }

        /// <summary>
        /// WaitForExit makes sure the process is gone before another test starts GenService on port
        /// 8085.
        /// </summary>
        public void Dispose()
        {
            service.Kill();
            service.WaitForExit();
        }
    }

    public class GenServiceTests : IClassFixture<GenServiceFixture>
    {
        readonly GenServiceFixture service;

        public GenServiceTests(GenServiceFixture service)
        {
            this.service = service;
        }

        [Fact]
        public void ServiceStartReportsTheConfigurationBesideItsImagePath()
        {
            // All files are joined, so the test does not depend on how the log names them.
            string log = string.Concat(Directory.GetFiles(Path.Combine(service.EventLog, "Application")).Select(File.ReadAllText));
            Assert.Contains("GenService version", log);
            Assert.Contains("Using configuration: " + Path.Combine(Parts.Out("GenService"), "GenService.config"), log);
        }

        [Fact]
        public void ServesPingAndTheAssemblyReaderOverTcp()
        {
            var reader = (Reader)Activator.GetObject(typeof(Reader), "tcp://localhost:8085/GenService");
            string assembly = Path.Combine(Parts.Out("HelloWorld"), "HelloWorld.dll");

            Assert.Equal("echo", reader.Ping("echo"));
            // Get must give exactly what the reader prints when run by hand on the same DLL.
            Assert.Equal(Parts.Run("AssemblyReader", "AssemblyReader.exe", assembly), reader.Get(assembly));
        }

        [Fact]
        public void AnswersTheDiscoveryQueryOnTheGroup()
        {
            // The socket binds the port it sends to and joins the group, so it first hears its own
            // request, then the reply with the URL after the asterisk; ReuseAddress lets it share
            // port 1367 with the service. After 10 seconds of silence Receive throws, failing the
            // test instead of hanging.
            IPAddress group = IPAddress.Parse("235.1.1.2");
            using (var socket = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)) {
                socket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, true);
                socket.Bind(new IPEndPoint(IPAddress.Any, 1367));
                socket.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.AddMembership, new MulticastOption(group, IPAddress.Any));
                socket.ReceiveTimeout = 10000;
                socket.SendTo(Encoding.ASCII.GetBytes("GenService_Query_Request"), new IPEndPoint(group, 1367));

                var buffer = new byte[1024];
                Assert.Equal("GenService_Query_Request", Encoding.ASCII.GetString(buffer, 0, socket.Receive(buffer)));
                Assert.Equal("GenService_Query_Response*tcp://" + Dns.GetHostName() + ":8085/GenService", Encoding.ASCII.GetString(buffer, 0, socket.Receive(buffer)));
            }
        }
    }

    public class GenServiceDebugTests
    {
        [Fact]
        public void DebugModeServesTheJavaClientThatFindsItByQuery()
        {
            // This class has no fixture, so it writes the registration itself.
            GenServiceFixture.Register();
            using (Process service = Parts.StartServer("GenService", "GenService.exe", "debug_janet GenService.config", 8085)) {
                try {
                    string output = Parts.Run("JavaClient", "JavaClient.exe", "genservice " + Path.Combine(Parts.Out("HelloWorld"), "HelloWorld.dll"));
                    Assert.StartsWith("GenService_Query_Response*tcp://", output);
                    Assert.Contains("Ping: ping", output);
                    Assert.Contains("<Type id=\"HelloWorld.HelloWorldClass\">", output);
                } finally {
                    // Disposing a Process does not end it, so the kill is in finally to stop the
                    // service even when an assert fails.
                    service.Kill();
                }
            }
        }
    }
}

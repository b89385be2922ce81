/*
 * Runs the JavaServer sample and its console clients as separate processes and checks what they
 * print. The fixture starts the server once for the test class and stops it when the class is
 * done. Each MessengerSession starts one messenger client, gathers its output lines from a
 * background callback under a lock, and lets a test type lines and wait for expected ones. The
 * usage, factory and account tests instead run a client to the end and compare its whole output.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Threading;
using Xunit;

namespace Tests
{
    /// <summary>Runs stubs/JavaServer from its output folder while the clients reach it.</summary>
    public class JavaServerFixture : IDisposable
    {
        readonly Process server = Parts.StartServer("JavaServer", "JavaServer.exe", "", 8090);

        public void Dispose()
        {
            // Closing standard input first gives the server a chance to end by itself; Kill is
            // only the fallback after ten seconds.
            server.StandardInput.Close();
            if (!server.WaitForExit(10000)) {
                server.Kill();
            }
        }
    }

    /// <summary>A MessengerClient run as a user would: lines typed in, lines read as they come.</summary>
    class MessengerSession : IDisposable
    {
        readonly Process client;
        /// <summary>
        /// The output callback thread fills this list and the test thread reads it, so every access
        /// locks on the list itself.
        /// </summary>
        readonly List<string> lines = new List<string>();

        public MessengerSession(string user)
        {
            client = Parts.Start("MessengerClient", "MessengerClient.exe", user);
            // A null Data marks the end of the output stream and is skipped, so Lines holds only
            // real lines.
            client.OutputDataReceived += (sender, e) => { lock (lines) { if (e.Data != null) lines.Add(e.Data); } };
            client.BeginOutputReadLine();
            // Waiting for the prompt here means the client is ready before any test types into it.
            WaitFor("Type a message and press ENTER, or press ENTER to quit");
        }

        public void Type(string line)
        {
            client.StandardInput.WriteLine(line);
        }

        public void WaitFor(string line)
        {
            // Polls every 50 ms up to 300 times, about 15 seconds; if the line never arrives, the
            // Assert.Contains below fails and shows the lines captured so far.
            for (int i = 0; i < 300 && !Lines.Contains(line); i++) {
                Thread.Sleep(50);
            }
            Assert.Contains(line, Lines);
        }

        public List<string> Lines
        {
            // A copy taken under the lock lets callers enumerate it while more output keeps
            // arriving.
            get { lock (lines) { return new List<string>(lines); } }
        }

        /// <summary>Leaves with an empty line and returns whether the client ended.</summary>
        public bool Leave()
        {
            Type("");
            return client.WaitForExit(10000);
        }

        public void Dispose()
        {
            // A client is still running here if a failed assertion skipped Leave.
            if (!client.HasExited) {
                client.Kill();
            }
            client.Dispose();
        }
    }

    public class JavaServerClientTests : IClassFixture<JavaServerFixture>
    {
        /// <summary>
        /// The server parameter is unused, but asking for it is what keeps the fixture's server
        /// running for these tests.
        /// </summary>
        public JavaServerClientTests(JavaServerFixture server)
        {
        }

        [Fact]
        public void EveryJoinedMessengerClientPrintsEachLine()
        {
            using (var ann = new MessengerSession("ann"))
            using (var bob = new MessengerSession("bob")) {
                ann.Type("hello from ann");
                bob.WaitFor("[ann]: hello from ann");
                bob.Type("hello from bob");
                ann.WaitFor("[bob]: hello from bob");

                // Each sender also receives its own message back.
                ann.WaitFor("[ann]: hello from ann");
                bob.WaitFor("[bob]: hello from bob");
                Assert.True(ann.Leave());
                Assert.True(bob.Leave());
            }
        }

        [Fact]
        public void AnEmptyFirstLineLeavesWithoutSending()
        {
            using (var bob = new MessengerSession("bob")) {
                using (var ann = new MessengerSession("ann")) {
                    Assert.True(ann.Leave());
                }
                bob.Type("still here");
                bob.WaitFor("[bob]: still here");

                // An exact match proves that ann's session, which ended on an empty first line,
                // sent bob nothing.
                Assert.Equal(new[] { "Type a message and press ENTER, or press ENTER to quit", "[bob]: still here" }, bob.Lines);
                Assert.True(bob.Leave());
            }
        }

        [Fact]
        public void MessengerClientWithoutOneArgumentPrintsItsUsage()
        {
            Assert.Equal("Usage: MessengerClient [user name]", Parts.Run("MessengerClient", "MessengerClient.exe", "").Trim());
            // Both no argument and two arguments lead to the usage text.
            Assert.Equal("Usage: MessengerClient [user name]", Parts.Run("MessengerClient", "MessengerClient.exe", "ann bob").Trim());
        }

        [Fact]
        public void FactoryClientPrintsWhatTheFactoryReturnsAndThrows()
        {
            string[] expected = {
                "Hello World from the Java Factory",
                "Hello World from a Java object passed by reference",
                "Hello World!  From a Java object passed by value",
                "Successfully caught custom exception: Java server sample custom exception",
                "Press any key to continue...",
            };
            // Output is split on the platform newline so that each printed line is compared in
            // order.
            Assert.Equal(expected, Parts.Run("FactoryClient", "FactoryClient.exe", "", "\n").Trim().Split(new[] { Environment.NewLine }, StringSplitOptions.None));
        }

        [Fact]
        public void TheAccountExampleKeepsBalancesAndListsTheBigAccounts()
        {
            string example = "-r:System.Runtime.Remoting -r:AccountProxy.dll ../../AccountProxy/account-example.csx";
            // This first run's output is discarded. It leaves an account named small behind for
            // the listing in the second run.
            Parts.Run("AccountProxy", null, example, "small\n10\n5\n1\n1000\n", "csharp");

            string output = Parts.Run("AccountProxy", null, example, "big\n1000\n500\n200\n1000\n", "csharp");

            // Following the second input, 1000 plus 500 gives 1500, and minus 200 gives 1300. With
            // the threshold at 1000, only big is listed; small's 10 + 5 − 1 = 14 stays below it.
            Assert.Contains("Balance after deposit: 1500", output);
            Assert.Contains("Balance after withdrawal: 1300", output);
            Assert.Contains("Balance of big found again: 1300", output);
            Assert.EndsWith("List the accounts with a balance above: big", output.Trim());
        }
    }
}

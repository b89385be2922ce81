// Stand-in for the Java side, which these machines lack: it calls the .NET servers the way a Java
// program does over .NET Remoting, and prints what they answer.
//   mono JavaClient.exe genservice <assembly path>
//       finds GenService by its multicast query, then calls Ping and Get on the URL of the reply
//       (only inside a network namespace of its own: see the README)
//   mono JavaClient.exe csharp_server <text> <n1> <n2> ...
//       activates a Factory and a DrameVio(n1) on csharp_server and calls each public method once
using System;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting.Channels.Tcp;
using System.Text;
using csharp_server;

namespace JavaClient
{
    static class Program
    {
        const string Request = "GenService_Query_Request";
        const string Response = "GenService_Query_Response*";

        static int Main(string[] args)
        {
            ChannelServices.RegisterChannel(new TcpClientChannel(), false);
            if (args.Length == 2 && args[0] == "genservice") {
                GenService(args[1]);
            } else if (args.Length >= 3 && args[0] == "csharp_server") {
                CSharpServer(args[1], args.Skip(2).Select(int.Parse).ToArray());
            } else {
                Console.WriteLine("Usage: JavaClient genservice <assembly path> | csharp_server <text> <n1> <n2> ...");
                return 1;
            }
            return 0;
        }

        static void GenService(string assemblyPath)
        {
            string reply = Query();
            Console.WriteLine(reply);
            string url = reply.Substring(Response.Length);
            var reader = (com.ixrivik.janet.genjava.AssemblyReader)Activator.GetObject(typeof(com.ixrivik.janet.genjava.AssemblyReader), url);
            Console.WriteLine("Ping: " + reader.Ping("ping"));
            Console.WriteLine(reader.Get(assemblyPath));
        }

        /// <summary>Sends the query to the group and returns the first reply heard there.</summary>
        static string Query()
        {
            IPAddress group = IPAddress.Parse("235.1.1.2");
            using (var socket = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)) {
                socket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, true);
                socket.Bind(new IPEndPoint(IPAddress.Any, 1367));
                socket.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.AddMembership, new MulticastOption(group, IPAddress.Any));
                socket.ReceiveTimeout = 10000;
                socket.SendTo(Encoding.ASCII.GetBytes(Request), new IPEndPoint(group, 1367));
                var buffer = new byte[1024];
                while (true) {
                    string message = Encoding.ASCII.GetString(buffer, 0, socket.Receive(buffer));
                    if (message.StartsWith(Response)) {
                        return message;
                    }
                }
            }
        }

        static void CSharpServer(string text, int[] numbers)
        {
            RemotingConfiguration.RegisterActivatedClientType(typeof(Factory), "tcp://localhost:8086");
            RemotingConfiguration.RegisterActivatedClientType(typeof(DrameVio), "tcp://localhost:8086");
            var factory = new Factory();
            var drameVio = new DrameVio(numbers[0]);
            int n1 = numbers[0], n2 = numbers.Length > 1 ? numbers[1] : 0;

            Console.WriteLine("ReverseString: " + drameVio.ReverseString(text));
            Console.WriteLine("ReverseStringArray: " + string.Join(" ", drameVio.ReverseStringArray(text.Split(' '))));
            Console.WriteLine("Add(int): " + drameVio.Add(n1, n2));
            Console.WriteLine("Add(float): " + drameVio.Add((float)n1 / 2, (float)n2 / 2));
            Console.WriteLine("Add(DrameVio): " + drameVio.Add(new DrameVio(n1), new DrameVio(n2)).x);
            Console.WriteLine("SumArray: " + drameVio.SumArray(numbers));
            Console.WriteLine("SumObjArray: " + drameVio.SumObjArray(numbers.Select(n => new DrameVio(n)).ToArray()).x);
            Console.WriteLine("ReverseArray: " + string.Join(" ", drameVio.ReverseArray(numbers)));
            Console.WriteLine("Flip: " + drameVio.Flip(true));
            Console.WriteLine("x: " + drameVio.x);

            Console.WriteLine("helloWorld: " + factory.helloWorld());
            var first = (ClassByReference)factory.createClassByReference(text);
            var second = (ClassByReference)factory.createClassByReference("second");
            Console.WriteLine("createClassByReference: " + first.helloWorld());
            factory.modifyClassByReference(first, text + " modified");
            Console.WriteLine("modifyClassByReference: " + first.name);
            factory.modifyClassByReferenceArray(new[] { first, second });
            Console.WriteLine("modifyClassByReferenceArray: " + first.name + "; " + second.name);

            ClassByValueBase byValue = factory.createClassByValue();
            byValue.name = text;
            byValue.number = n1;
            byValue.acbv = new AnotherClassByValue { c = text[0] };
            Console.WriteLine("showClassByValue: " + factory.showClassByValue(byValue));
            try {
                factory.throwCustomException();
            } catch (CustomException e) {
                Console.WriteLine("throwCustomException: " + e.Message);
            }
        }
    }
}

// Stand-in for the Java application servers and their bridge runtime, which these machines lack:
// it serves, under the full names that the .NET proxies carry, the objects that the clients reach
// (JavaServer.config: http 8080, tcp 8090), until Enter or the end of its input.
using System;
using System.Runtime.Remoting;

namespace JavaServer
{
    static class Program
    {
        static void Main()
        {
            RemotingConfiguration.Configure("JavaServer.config", false);
            Console.WriteLine("JavaServer is ready: http 8080, tcp 8090. Press ENTER to exit");
            Console.ReadLine();
        }
    }

    /// <summary>A served object that lives as long as the server.</summary>
    public class Bean : MarshalByRefObject
    {
        public override object InitializeLifetimeService()
        {
            return null;
        }
    }
}

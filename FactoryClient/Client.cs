/*
 * Loads remoting settings, then uses a Factory to print greetings, fetch one object by reference
 * and one by value, and catch a custom exception thrown through it.
 */
using System;
using System.Runtime.Remoting;
using java_server;

namespace csharp_client
{


    class Client
    {
        static void Main(string[] args)
        {
            // This must run before the Factory is created so that any type mapping it loads
            // applies to that object.
            RemotingConfiguration.Configure("remoting_tcp.config");

            Factory fact = new Factory();
            Console.WriteLine(fact.helloWorld());

            // The cast throws InvalidCastException if the string key yields another type.
            ClassByReference byRefObj = (ClassByReference)fact.getObject("Marshal-By-Ref");
            Console.WriteLine(byRefObj.helloWorld());

            ClassByValue valueObj = (ClassByValue)fact.getObject("Marshal-By-Val");
            Console.WriteLine("Hello World!  From " + valueObj.type);

            try
            {
                // Only CustomException is caught; any other exception ends the program.
                fact.throwCustomException();
            }
            catch (CustomException ex)
            {
                Console.WriteLine("Successfully caught custom exception: " + ex.Message);
            }

            Console.WriteLine("Press any key to continue...");
            Console.ReadLine();
        }
    }
}

/*
 * Runs a console chat client: the constructor loads remoting settings, then blocks in setup,
 * sending each typed line through a Messenger and printing every message its event delivers, until
 * an empty line or end of input.
 */
using System;
using java_server;
using System.Runtime.Remoting;
using System.Reflection;

namespace csharp_client
{
	public class Client : MarshalByRefObject
	{
	    private String userName;
		public Client(String name)
		{
			userName = name;
			// Must run before setup creates the Messenger, so the configured remoting types apply
			// to that construction.
			RemotingConfiguration.Configure("remoting_tcp.config");
	
			setup();
		}
	
		private void  setup()
		{
			Messenger manager = new Messenger();
	
			MyEventListener.onMessage handler = new MyEventListener.onMessage(onMessage);
	
			manager.onMessageEvent += handler;
	
			Console.WriteLine("Type a message and press ENTER, or press ENTER to quit");
	
			// One Message instance is reused; each pass overwrites both fields before sending.
			Message message = new Message();
			do 
			{
			    message.owner = userName;
				message.message = Console.ReadLine();
								
				if (message.message != null && !message.message.Equals(""))
					manager.notifyListeners(message);
			}
			while (message.message != null && message.message.Length > 0);
	
			manager.onMessageEvent -= handler;
		}
	
		public  void  onMessage(Message message)
		{
			Console.WriteLine("[" + message.owner + "]: " + message.message);
		}
		
		[STAThread]
		private static void  Main(String[] args)
		{
		    if (args.Length != 1) 
		    {
		        Console.WriteLine("Usage: " + Assembly.GetExecutingAssembly().GetName().Name + " [user name]");
		    }
	        else
	        {
				new Client(args[0]);
			}
		}
	}
}

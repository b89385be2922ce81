/*
 * Holds the onMessage delegate type used by Messenger's message event.
 */
namespace java_server
{
	public class MyEventListener
	{
		public delegate void onMessage(Message param1);
		public MyEventListener()
		{
		}
	}
}

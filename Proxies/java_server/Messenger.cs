/*
 * Defines a serializable Message holding text and an owner, and a remotable Messenger whose local
 * constructor and notifyListeners both throw an exception telling the caller to check remoting
 * configuration.
 */
using System;
using System.Web;

namespace java_server
{
    [Serializable]
	public class Message
	{
	public System.String message;
	public System.String owner;
	  
	public System.String getMessage(){
	return message;
	}
	
	public void setMessage(System.String param){
	message=param;
	}
	
	public System.String getOwner(){
	return owner;
	}
	
	public void setOwner(System.String param){
	owner=param;
	}
		

	public Message()
	{
	  
	}
	}

	public class Messenger: MarshalByRefObject
	{
		/// <summary>
		/// Handlers receive a Message; nothing shown here raises this event.
		/// </summary>
		public event MyEventListener.onMessage onMessageEvent;
		String ProxyCalledExceptionMsg;
		public Messenger()
		{
		  ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
	      throw new Exception(ProxyCalledExceptionMsg);
		}

		public void notifyListeners(Message param1)
		{
		  // Reuses the text assigned in the constructor before it throws.
		  throw new Exception(ProxyCalledExceptionMsg);
		}
	}
}

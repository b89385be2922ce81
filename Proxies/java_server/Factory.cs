using System;
using System.Runtime.Serialization;

namespace java_server
{
	public class Factory: MarshalByRefObject
	{
		String ProxyCalledExceptionMsg;
		/// <summary>
		/// Always throws, so a local instance can never be built; a usable Factory can only come
		/// through the remoting configuration.
		/// </summary>
		public Factory()
		{
		  ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
	      throw new Exception(ProxyCalledExceptionMsg);
		}

		public System.String helloWorld()
		{
		  throw new Exception(ProxyCalledExceptionMsg);
		}

		public System.Object getObject(System.String param1)
		{
		  throw new Exception(ProxyCalledExceptionMsg);
		}

		public void throwCustomException()
		{
		  throw new Exception(ProxyCalledExceptionMsg);
		}
	}

	public class ClassByReference: MarshalByRefObject
	{
		String ProxyCalledExceptionMsg;
		public ClassByReference()
		{
		  ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
	      throw new Exception(ProxyCalledExceptionMsg);
		}

		public System.String helloWorld()
		{
		  throw new Exception(ProxyCalledExceptionMsg);
		}
	}

    /// <summary>
    /// Serializable, so a ClassByValue is copied by value across remoting rather than referenced.
    /// </summary>
    [Serializable]
	public class ClassByValue
	{
	public System.String type;

	public ClassByValue()
	{
	  
	}
	}

    /// <summary>
    /// The exception that Factory.throwCustomException sends back across the channel.
    /// </summary>
    [Serializable]
	public class CustomException: Exception
	{
	public CustomException(System.String message): base(message)
	{
	}

	protected CustomException(SerializationInfo info, StreamingContext context): base(info, context)
	{
	}
	}
}

/*
 * Declares a remotable URL stream handler whose public constructor stores the configuration
 * message and then always throws System.Exception, and it has no other members.
 */
namespace java.net
{
	using System;
	
	public class URLStreamHandler : MarshalByRefObject
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		public URLStreamHandler() 
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			// Unlike the protected constructors elsewhere, this one is public, so new
			// URLStreamHandler() compiles anywhere but fails at run time unless remoting supplies
			// a proxy instead.
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }

	}
}

/*
 * Declares a byte order type with a lowercase toString and nativeOrder, each throwing
 * System.Exception with the message set by its protected constructor, which always throws.
 * ByteBuffer and CharBuffer use this type in their order members.
 */
namespace java.nio
{
	using System;
	
	public class ByteOrder : MarshalByRefObject
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected ByteOrder()
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public String toString()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// An instance method that returns its own type, so a call needs a ByteOrder reference
		/// already in hand.
		/// </summary>
		public java.nio.ByteOrder nativeOrder()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

/*
 * Declares a coding result type with overflow, underflow, error, malformed and unmappable checks,
 * a length, throwException, and malformedForLength and unmappableForLength, which each return this
 * type. Every member throws System.Exception with the message its protected constructor stores
 * before throwing. CharsetDecoder and CharsetEncoder return this type from their streaming and
 * flush methods.
 */
namespace java.nio.charset
{
	using System;
	
	public class CoderResult : MarshalByRefObject
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected CoderResult()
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

		public int length()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Always throws, but it throws System.Exception with the configuration message, not an
		/// error derived from any coding outcome.
		/// </summary>
		public void throwException()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isOverflow()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isUnderflow()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// An instance method that returns a CoderResult. The length argument is never read, and
		/// malformedForLength behaves the same way.
		/// </summary>
		public java.nio.charset.CoderResult unmappableForLength(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isError()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isMalformed()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
		public bool isUnmappable()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CoderResult malformedForLength(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

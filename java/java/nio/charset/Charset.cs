/*
 * Declares a character set type whose members cover naming, lookup, comparison and conversion
 * between CharBuffer and ByteBuffer, each throwing System.Exception with the message set by its
 * protected constructor, which always throws. decode goes from ByteBuffer to CharBuffer and encode
 * goes the other way. newDecoder and newEncoder return the CharsetDecoder and CharsetEncoder types
 * declared alongside. No member holds or returns state.
 */
namespace java.nio.charset
{
	using System;
	
	public class Charset : MarshalByRefObject, java.lang.Comparable
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected Charset()
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public int hashCode()
		{
			// As in the buffer types, lowercase hashCode and equals leave Object's GetHashCode and
			// Equals in effect for .NET collections.
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int compareTo(System.Object param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public String name()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool equals(System.Object param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public String toString()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer decode(java.nio.ByteBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer encode(java.nio.CharBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// encode("text") binds to this string overload and encode(aCharBuffer) binds to the one
		/// above. encode(null) is ambiguous between them and needs a cast.
		/// </summary>
		public java.nio.ByteBuffer encode(String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool contains(java.nio.charset.Charset param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.Charset forName(String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isSupported(String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.util.Set aliases()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.util.SortedMap availableCharsets()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool canEncode()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// displayName() and displayName(Locale) are chosen by argument count. The Locale argument
		/// is never read.
		/// </summary>
		public String displayName(java.util.Locale param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public String displayName()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isRegistered()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetDecoder newDecoder()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetEncoder newEncoder()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

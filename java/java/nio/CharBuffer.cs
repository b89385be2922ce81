/*
 * Declares a character buffer type that extends Buffer and also lists Comparable and CharSequence,
 * with get, put, wrap, view and character-access members, each throwing System.Exception.
 * Construction fails inside Buffer's constructor before this class's constructor body runs. The
 * overloads of put and get differ by argument type: a single char, a char array, a string, another
 * CharBuffer, or an index with a value.
 */
namespace java.nio
{
	using System;
	
	public class CharBuffer : Buffer, java.lang.Comparable, java.lang.CharSequence
	{
		/// <summary>
		/// A separate field from Buffer's, read only by the members declared in this class.
		/// </summary>
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected CharBuffer()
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
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int compareTo(System.Object param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer put(char[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer put(char[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// put(0, 'x') binds here, but put(0, 120) does not compile, because an int does not
		/// convert to char implicitly.
		/// </summary>
		public java.nio.CharBuffer put(int param1, char param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// put("ab") binds to this string overload and put('a') binds to the char overload below.
		/// put(null) is ambiguous among the char[], String and CharBuffer overloads and needs a
		/// cast.
		/// </summary>
		public java.nio.CharBuffer put(String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
		/// <summary>
		/// Neither int argument is read, because the throw comes first.
		/// </summary>
		public java.nio.CharBuffer put(String param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer put(java.nio.CharBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer put(char param1)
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

		/// <summary>
		/// charAt, length and subSequence throw like every other member, so even reading a single
		/// character through this type fails.
		/// </summary>
		public char charAt(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int length()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.lang.CharSequence subSequence(int param1, int param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer get(char[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}


		public char get()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public char get(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer get(char[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer wrap(java.lang.CharSequence param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer wrap(java.lang.CharSequence param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}


		/// <summary>
		/// wrap(char[]) and wrap(CharSequence) are separate overloads, chosen by the argument's
		/// static type. A char[] argument binds to this array form.
		/// </summary>
		public java.nio.CharBuffer wrap(char[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer wrap(char[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer allocate(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public char[] array()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int arrayOffset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool hasArray()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer duplicate()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer asReadOnlyBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer compact()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isDirect()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteOrder order()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer slice()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

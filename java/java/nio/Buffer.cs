/*
 * Declares the base buffer type with limit, position, capacity, remaining and mark accessors, each
 * throwing System.Exception with the message its protected constructor stores. ByteBuffer and
 * CharBuffer derive from it, so their constructors call this one first and fail here. A getter and
 * its setter share a name and differ only in parameter count.
 */
namespace java.nio
{
	using System;
	
	public class Buffer : MarshalByRefObject
	{
		/// <summary>
		/// Private, so ByteBuffer and CharBuffer cannot see it; each of them declares its own field
		/// of the same name.
		/// </summary>
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected Buffer()
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			// A derived constructor calls this one implicitly before its own body runs. The
			// exception therefore always comes from here, and code in ByteBuffer or CharBuffer
			// constructors never runs.
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public int limit()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// limit() reads the value, and this overload sets it and returns the buffer. That shape
		/// allows chains such as b.limit(4).position(0), which fail at the first call.
		/// </summary>
		public java.nio.Buffer limit(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer clear()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int capacity()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer flip()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool hasRemaining()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isReadOnly()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer mark()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int position()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer position(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int remaining()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer reset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.Buffer rewind()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

/*
 * Declares a URL connection type whose members have Java-style names and each throw
 * System.Exception with one configuration message, so it supplies only signatures for callers to
 * compile against. The protected constructor stores the message in a private field and then
 * throws. Every method reads that field and throws, so no method returns a value or changes state.
 * The class derives from MarshalByRefObject, so calls made through a .NET Remoting proxy for it
 * are forwarded and do not enter these bodies.
 */
namespace java.net
{
	using System;
	
	/// <summary>
	/// Deriving from MarshalByRefObject lets remoting hand out a proxy in place of a local
	/// instance. The bodies below run only when a call reaches this class itself.
	/// </summary>
	public class URLConnection : MarshalByRefObject
	{
		/// <summary>
		/// Assigned only in the constructor and read by every method as the exception text. It is
		/// private, so a derived class cannot read it and would need its own.
		/// </summary>
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected URLConnection()
		{
	        // Four literals joined by newline separators, so the message prints as four lines.
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			// Thrown right after the assignment, so no call to this constructor completes. Because
			// it is protected, only a derived class's constructor can call it, and that derived
			// constructor fails here as well.
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods

		public System.String toString()
		{
			// C# names are case-sensitive, so lowercase toString does not override
			// System.Object.ToString. String formatting and concatenation still use the inherited
			// ToString and never reach this throw.
			throw new System.Exception(ProxyCalledExceptionMsg);
		}


		public java.net.URL getURL()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}


		public java.security.Permission getPermission()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}


		/// <summary>
		/// Takes an array of java.lang.Class. A call with one argument of that type binds here, and
		/// a call with no arguments binds to the overload below. Both throw the same way.
		/// </summary>
		public System.Object getContent(java.lang.Class[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
		public System.Object getContent()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.io.InputStream getInputStream()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void connect()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setRequestProperty(System.String param1, System.String param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}



		/// <summary>
		/// Declared to return long, but the throw is its only exit, which C# accepts in place of a
		/// return. Callers never get a value and must be ready for System.Exception, as with every
		/// other getter here.
		/// </summary>
		public long getDate()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int getContentLength()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.net.FileNameMap getFileNameMap()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// getHeaderField(5) binds to this int overload and getHeaderField("Date") binds to the
		/// string overload below. No implicit conversion links int and string, so the argument's
		/// static type alone decides which overload runs.
		/// </summary>
		public System.String getHeaderField(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String getHeaderField(System.String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String getHeaderFieldKey(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}



		public System.String getContentType()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String guessContentTypeFromName(System.String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String guessContentTypeFromStream(java.io.InputStream param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void addRequestProperty(System.String param1, System.String param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getAllowUserInteraction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String getContentEncoding()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getDefaultAllowUserInteraction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String getDefaultRequestProperty(System.String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getDefaultUseCaches()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getDoInput()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getDoOutput()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public long getExpiration()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Takes a name and a long fallback value. Neither is read, because the throw comes before
		/// either is used.
		/// </summary>
		public long getHeaderFieldDate(System.String param1, long param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int getHeaderFieldInt(System.String param1, int param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.util.Map getHeaderFields()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public long getIfModifiedSince()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public long getLastModified()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.io.OutputStream getOutputStream()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.util.Map getRequestProperties()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public System.String getRequestProperty(System.String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool getUseCaches()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Setters throw before storing their argument. Since every getter throws too, no value set
		/// here could ever be read back.
		/// </summary>
		public void setAllowUserInteraction(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setContentHandlerFactory(java.net.ContentHandlerFactory param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setDefaultAllowUserInteraction(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setDefaultRequestProperty(System.String param1, System.String param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setDefaultUseCaches(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setDoInput(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setDoOutput(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setFileNameMap(java.net.FileNameMap param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setIfModifiedSince(long param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void setUseCaches(bool param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}

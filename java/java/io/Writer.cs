/*
 * Declares the base Java-style character writer over MarshalByRefObject. It has write overloads
 * for Int32, Char[] and String, with or without an Int32 pair, plus flush and close, and all of
 * them throw the configuration-error message.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class Writer: System.MarshalByRefObject
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Protected, so only derived writers such as OutputStreamWriter and PrintWriter call it,
        /// and each of them throws here before its own body runs.
        /// </summary>
        protected Writer() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public void write(System.Char[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Char[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.String param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void flush() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void close() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

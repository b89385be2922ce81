/*
 * Declares the base Java-style input stream over MarshalByRefObject. The public constructor and
 * every read, skip, mark, reset, available and close member throw the configuration-error message,
 * and FilterInputStream and ObjectInputStream build on this type.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class InputStream: System.MarshalByRefObject
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Each derived stream constructor in this document runs this one first, so a local new
        /// FilterInputStream or ObjectInputStream gets the exception raised here.
        /// </summary>
        public InputStream() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public void mark(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void reset() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 available() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void close() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 read() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 read(System.Byte[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// The three read overloads are told apart by their parameters: none, a byte array, or a
        /// byte array with two Int32 values.
        /// </summary>
        public System.Int32 read(System.Byte[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int64 skip(System.Int64 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean markSupported() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

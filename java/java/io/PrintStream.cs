/*
 * Declares a Java-style printing output stream over FilterOutputStream, with print and println
 * overloads for Int32, Int64, Single, Double, Boolean, Char, String, Object and Char[]. Its
 * constructors and every member throw the configuration-error message, so printing occurs only
 * when a remoting proxy forwards the call.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class PrintStream: FilterOutputStream
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// The three public constructors differ by their trailing arguments: the stream alone, the
        /// stream with a Boolean, or the stream with a Boolean and a String.
        /// </summary>
        public PrintStream(OutputStream param1, System.Boolean param2, System.String param3) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public PrintStream(OutputStream param1, System.Boolean param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public PrintStream(OutputStream param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected PrintStream() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// println has one overload for each type that print takes, plus this empty one. A byte or
        /// short argument has no exact match and widens to the Int32 overload. A decimal has no
        /// implicit numeric conversion to any of them, so it is boxed and binds to the Object
        /// overload.
        /// </summary>
        public void println() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Int64 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Char param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// A null literal argument does not compile here: Object loses to the more specific String
        /// and Char[] overloads, and neither of those two beats the other. A typed null variable
        /// binds by its declared type.
        /// </summary>
        public void println(System.Object param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Double param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Boolean param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Single param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Char[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Byte[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Int64 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Double param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Char[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Boolean param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// A char argument binds here rather than to print(Int32), because the identity conversion
        /// beats the widening one. For example, 'A' takes this overload and does not become 65.
        /// </summary>
        public void print(System.Char param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Single param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Object param1) 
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

        public System.Boolean checkError() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

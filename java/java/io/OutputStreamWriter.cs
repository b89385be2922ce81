/*
 * Declares a character writer over Writer that pairs with an OutputStream. Its constructors take
 * the target stream alone or together with a Charset, a CharsetEncoder or an encoding name String.
 * The constructors and every write, flush, close and getEncoding member throw the
 * configuration-error message.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class OutputStreamWriter: Writer
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Writer's protected parameterless constructor runs first and throws, so this body's own
        /// assignment and throw run only if that base constructor returns.
        /// </summary>
        public OutputStreamWriter(OutputStream param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public OutputStreamWriter(OutputStream param1, java.nio.charset.Charset param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public OutputStreamWriter(OutputStream param1, java.nio.charset.CharsetEncoder param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// Takes the encoding as a plain String. A null literal as the second argument is therefore
        /// ambiguous between this overload and the Charset and CharsetEncoder ones, and it does not
        /// compile without a cast.
        /// </summary>
        public OutputStreamWriter(OutputStream param1, System.String param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected OutputStreamWriter() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// These hide Writer's write overloads of the same signatures, so a call through a
        /// Writer-typed reference runs Writer's body instead. Writer's write(Char[]) and
        /// write(String) have no counterpart here and are inherited.
        /// </summary>
        public void write(System.Char[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.String param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Int32 param1) 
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

        public System.String getEncoding() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

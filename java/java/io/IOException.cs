/*
 * Declares an exception type on java.lang.Exception whose two constructors set the
 * configuration-error message and throw a plain System.Exception.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class IOException: java.lang.Exception
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// What is thrown is System.Exception, not IOException, so a catch (IOException) block does
        /// not catch it. The parameterless java.lang.Exception constructor runs before this body.
        /// </summary>
        public IOException(string param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public IOException() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

    }
}

/*
 * Declares a remotable type with no members beyond a protected constructor. That constructor sets
 * and throws the configuration-error message, so any local construction through a derived type
 * ends in that exception.
 */
using System;
using System.Security.Permissions;
namespace java.lang 
{
    public class AssertionStatusDirectives: System.MarshalByRefObject
    {
	  	private string	ProxyCalledExceptionMsg;

        protected AssertionStatusDirectives() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

    }
}

/*
 * Declares a Java-style file descriptor type over MarshalByRefObject, so a remoting proxy can take
 * its place. Its one constructor and both methods throw the stored configuration-error message, so
 * calls succeed only when remoting forwards them.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class FileDescriptor: System.MarshalByRefObject
    {
	  	private string	ProxyCalledExceptionMsg;

        public FileDescriptor() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public void sync() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean valid() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

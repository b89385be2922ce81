/*
 * Declares a Java-style serialization class descriptor over MarshalByRefObject that also
 * implements the java.io Serializable interface. Its protected constructor and its name, field,
 * class and version accessors all throw the configuration-error message.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class ObjectStreamClass: System.MarshalByRefObject, Serializable
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// This is the only constructor and it is protected, so outside code cannot new this type,
        /// and any derived type runs into this throw first.
        /// </summary>
        protected ObjectStreamClass() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public System.String getName() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String toString() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public ObjectStreamField getField(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public ObjectStreamField[] getFields() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.lang.Class forClass() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int64 getSerialVersionUID() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// lookup is an instance method here, so it needs an existing instance or proxy as its
        /// receiver.
        /// </summary>
        public ObjectStreamClass lookup(java.lang.Class param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

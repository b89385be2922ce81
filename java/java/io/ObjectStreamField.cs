/*
 * Declares a Java-style serialization field descriptor over MarshalByRefObject that implements
 * java.lang.Comparable. The three constructors set and throw the configuration-error message, and
 * every accessor throws it, so values come only through a remoting proxy.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class ObjectStreamField: System.MarshalByRefObject, java.lang.Comparable
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// The two-argument constructor differs only by lacking the trailing System.Boolean, so
        /// passing two arguments binds there and passing three binds here.
        /// </summary>
        public ObjectStreamField(string param1, java.lang.Class param2, System.Boolean param3) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public ObjectStreamField(string param1, java.lang.Class param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected ObjectStreamField() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// Takes System.Object, not ObjectStreamField, so the parameter type is never narrowed at
        /// compile time; any object, null included, compiles as an argument.
        /// </summary>
        public System.Int32 compareTo(System.Object param1) 
        {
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

        public System.Boolean isPrimitive() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.lang.Class getType() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 getOffset() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// Returns a System.Char value type, so unlike getTypeString it can never hand null to a
        /// caller.
        /// </summary>
        public System.Char getTypeCode() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String getTypeString() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean isUnshared() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

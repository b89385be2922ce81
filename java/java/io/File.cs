/*
 * Declares a Java-style file and path type in which every constructor and method throws
 * System.Exception and none does any file work, so it gives callers a typed surface whose real
 * calls are meant to travel through .NET Remoting. The assembly attributes in this file apply to
 * the whole assembly: one requests the serialization formatter security permission as a minimum
 * grant, and the other marks the public surface as not CLS-compliant. Each constructor stores a
 * configuration-error message in a private field and then throws it, and each method throws with
 * that same field. The message text points the reader to the remoting configuration, which is
 * where a missing setup shows up.
 */
using System;
using System.Security.Permissions;
[assembly: System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.RequestMinimum,
	                           SerializationFormatter = true, Flags = System.Security.Permissions.SecurityPermissionFlag.SerializationFormatter)]
[assembly: CLSCompliant(false)]
namespace java.io 
{
    /// <summary>
    /// Deriving from MarshalByRefObject is what lets .NET Remoting put a transparent proxy in place
    /// of this type. When the type is registered as a remote client type, new and every method call
    /// are forwarded to the remote end, and the bodies below do not run locally. Serializable and
    /// java.lang.Comparable are interfaces here, because a class can have only one base class;
    /// Serializable is not the .NET [Serializable] attribute.
    /// </summary>
    public class File: System.MarshalByRefObject, Serializable, java.lang.Comparable
    {
	  	/// <summary>
	  	/// Assigned only inside the constructors, just before they throw. The methods read it but
	  	/// never assign it, so a method body that ran on an instance whose constructor never ran
	  	/// would pass null, and System.Exception would then use its own default message.
	  	/// </summary>
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Control runs the implicit MarshalByRefObject base constructor, assigns the message, and
        /// then throws. So no overload here ever returns an instance, and a local call ends in the
        /// exception whatever the arguments are, null included.
        /// </summary>
        public File(string param1, string param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public File(string param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public File(File param1, string param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public File(java.net.URI param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// Protected, so only a derived class can reach it, and that derived constructor would
        /// throw here before its own body runs.
        /// </summary>
        protected File() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// C# names are case-sensitive, so hashCode, equals and toString are new methods and do not
        /// override GetHashCode, Equals or ToString. Dictionaries and string formatting keep using
        /// the System.Object versions.
        /// </summary>
        public System.Int32 hashCode() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 compareTo(System.Object param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// Overload resolution picks this version when the argument's static type is File and the
        /// Object version otherwise. For example, a File held in an object variable binds to
        /// compareTo(System.Object).
        /// </summary>
        public System.Int32 compareTo(File param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean equals(System.Object param1) 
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

        public System.Int64 length() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String getCanonicalPath() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String getParent() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean isAbsolute() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean setReadOnly() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String[] list(FilenameFilter param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String[] list() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean delete() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String getPath() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean canRead() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean canWrite() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean createNewFile() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// Declared as an instance method, as are the other createTempFile overload and listRoots,
        /// so a caller needs an instance or proxy as receiver before it can call them.
        /// </summary>
        public java.io.File createTempFile(string param1, string param2) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File createTempFile(string param1, string param2, java.io.File param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void deleteOnExit() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean exists() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File getAbsoluteFile() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String getAbsolutePath() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File getCanonicalFile() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File getParentFile() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean isDirectory() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean isFile() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean isHidden() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int64 lastModified() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File[] listFiles(FileFilter param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File[] listFiles(FilenameFilter param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File[] listFiles() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.io.File[] listRoots() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean mkdir() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean mkdirs() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean renameTo(java.io.File param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean setLastModified(System.Int64 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.net.URI toURI() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public java.net.URL toURL() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

/*
 * Declares a Java-style object and primitive reader over InputStream. ObjectInput, DataInput and
 * ObjectStreamConstants must be interfaces, because InputStream already fills the single
 * base-class slot. The constructors first run InputStream's constructor, which throws. Every typed
 * read, readObject, validation and skip member throws the configuration-error message, so reading
 * happens only when a remoting proxy forwards the calls.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class ObjectInputStream: InputStream, ObjectInput, DataInput, ObjectStreamConstants
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Takes its source as an InputStream, which is itself a MarshalByRefObject, so a remoting
        /// proxy can be passed in.
        /// </summary>
        public ObjectInputStream(InputStream param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected ObjectInputStream() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public System.String readLine() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void defaultReadObject() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 readInt() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Object readObject() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// Returns System.Byte, which is unsigned in .NET with range 0 to 255. readUnsignedByte and
        /// readUnsignedShort are declared with Int32 results instead.
        /// </summary>
        public System.Byte readByte() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int64 readLong() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int16 readShort() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.String readUTF() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// available, close and read share InputStream's signatures and hide those non-virtual
        /// members, so which body runs depends on the static type of the reference.
        /// </summary>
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

        public System.Int32 read(System.Byte[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Single readFloat() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// The declared System.Char result is one 16-bit UTF-16 code unit, so on its own it cannot
        /// hold a character outside the Basic Multilingual Plane.
        /// </summary>
        public System.Char readChar() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void readFully(System.Byte[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void readFully(System.Byte[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Boolean readBoolean() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Double readDouble() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 readUnsignedByte() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 readUnsignedShort() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Int32 skipBytes(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void registerValidation(ObjectInputValidation param1, System.Int32 param2) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public System.Object readUnshared() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

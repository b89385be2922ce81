/*
 * Declares a Java-style object and primitive writer over OutputStream, with ObjectOutput,
 * DataOutput and ObjectStreamConstants taken as interfaces. Both constructors set and throw the
 * configuration-error message. Every write, flush, reset, close and protocol-version member throws
 * it too, so output happens only through a remoting proxy.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class ObjectOutputStream: OutputStream, ObjectOutput, DataOutput, ObjectStreamConstants
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// There is no explicit base call, so OutputStream's parameterless constructor runs before
        /// the message is set.
        /// </summary>
        public ObjectOutputStream(OutputStream param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected ObjectOutputStream() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// The three write overloads differ by parameters: one Int32, a byte array, or a byte array
        /// with two Int32 values. A byte or short argument converts implicitly to Int32 and lands
        /// on the first of these.
        /// </summary>
        public void write(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Byte[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Byte[] param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void defaultWriteObject() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeObject(System.Object param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void flush() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeInt(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void reset() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// writeByte, writeShort and writeChar all take Int32, so a char passed to writeChar is
        /// widened to its UTF-16 code value; for example, 'A' becomes 65.
        /// </summary>
        public void writeByte(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeLong(System.Int64 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeShort(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// writeUTF, writeBytes and writeChars each take a System.String, so they are told apart by
        /// name only, not by overload resolution.
        /// </summary>
        public void writeUTF(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void close() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeBytes(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeFloat(System.Single param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeChar(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeFields() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeBoolean(System.Boolean param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeChars(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeDouble(System.Double param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void useProtocolVersion(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void writeUnshared(System.Object param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

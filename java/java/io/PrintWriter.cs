/*
 * Declares a Java-style print writer over Writer that can wrap either another Writer or an
 * OutputStream, optionally with a Boolean. It offers print and println for Int32, Int64, Single,
 * Double, Boolean, Char, Char[], String and Object, plus five write overloads. Every constructor
 * and member sets or throws the configuration-error message, so output reaches a target only
 * through a remoting proxy.
 */
using System;
using System.Security.Permissions;
namespace java.io 
{
    public class PrintWriter: Writer
    {
	  	private string	ProxyCalledExceptionMsg;

        /// <summary>
        /// Writer's protected parameterless constructor runs before this body and throws, so when
        /// run locally the constructors here never reach their own assignment.
        /// </summary>
        public PrintWriter(Writer param1, System.Boolean param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public PrintWriter(Writer param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// Chosen over the Writer overload by the argument's static type; an ObjectOutputStream
        /// argument lands here because that class derives from OutputStream.
        /// </summary>
        public PrintWriter(OutputStream param1, System.Boolean param2) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        public PrintWriter(OutputStream param1) 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        protected PrintWriter() 
        {
		    ProxyCalledExceptionMsg	=	@"Configuration error:
This exception is thrown by a Ja.NET-generated proxy file. 
This method should not be invoked; it is only used at compile time.
Check the remoting.config file or remoting configuration.";
			throw new System.Exception(ProxyCalledExceptionMsg);
        }

        /// <summary>
        /// A short or byte argument widens to println(Int32), and an int literal binds to Int32
        /// even though Int64 would also accept it, because that is the better conversion. For
        /// example, println(5) takes Int32 and println(5L) takes Int64.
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

        public void println(System.Char[] param1) 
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

        /// <summary>
        /// Object is the fallback: a value type with no overload of its own, such as decimal, is
        /// boxed and lands here. A null literal is ambiguous between the String and Char[]
        /// overloads.
        /// </summary>
        public void println(System.Object param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void println(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        /// <summary>
        /// All five write overloads share signatures with Writer's members and hide them, so a
        /// Writer-typed reference calls Writer's bodies. A char argument widens to Int32 and binds
        /// here; for example, 'a' arrives as 97.
        /// </summary>
        public void write(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.String param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.String param1, System.Int32 param2, System.Int32 param3) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Char[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void write(System.Char[] param1, System.Int32 param2, System.Int32 param3) 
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

        public void print(System.Single param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Boolean param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Int32 param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Char param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.Char[] param1) 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

        public void print(System.String param1) 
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

        /// <summary>
        /// checkError is the only member here with a result; all the others are void.
        /// </summary>
        public System.Boolean checkError() 
        {
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

    }
}

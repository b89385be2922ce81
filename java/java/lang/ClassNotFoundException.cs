/*
 * Declares the class-not-found exception type, whose three constructors and both accessors throw a
 * System.Exception with the configuration-error message.
 */
namespace java.lang
{
    /// <summary>
    /// Constructing this type never completes, so `throw new ClassNotFoundException(...)` raises a
    /// System.Exception from inside the constructor instead.
    /// </summary>
    public class ClassNotFoundException : Exception
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        public ClassNotFoundException(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        /// <summary>
        /// The name-plus-Throwable overload behaves like the other two: its body throws after the
        /// base call.
        /// </summary>
        public ClassNotFoundException(string param1, Throwable param2) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public ClassNotFoundException() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        // *** Methods ***
        
        public Throwable getCause() { throw new System.Exception(ProxyCalledExceptionMsg); }

        /// <summary>
        /// getException and getCause both throw, so neither returns a wrapped Throwable.
        /// </summary>
        public Throwable getException() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        
    }
}

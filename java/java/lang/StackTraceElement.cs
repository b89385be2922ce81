/*
 * Declares the stack-frame description type as a serializable MarshalByRefObject whose protected
 * constructor and every accessor throw the configuration-error message.
 */
namespace java.lang
{
    /// <summary>
    /// Stack frames would normally come from elsewhere, since the constructor is protected. Through
    /// this body none can be built.
    /// </summary>
    public class StackTraceElement : System.MarshalByRefObject, java.io.Serializable
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        
        // *** Constructors ***
        
        protected StackTraceElement() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        // *** Methods ***
        
        public int hashCode() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  equals(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public string getClassName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getFileName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// getLineNumber returns an int but throws before any value, so a caller cannot use it to
        /// tell a known line from an unknown one.
        /// </summary>
        public int getLineNumber() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string getMethodName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  isNativeMethod() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}

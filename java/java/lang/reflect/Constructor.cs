/*
 * Declares the reflected-constructor type, derived from AccessibleObject and implementing Member.
 * Its protected constructor and every method throw the configuration-error message.
 */
using java.lang;

namespace java.lang.reflect
{
    /// <summary>
    /// Creating one implicitly runs AccessibleObject() first, which throws its own message, so this
    /// class's constructor body is never reached.
    /// </summary>
    public class Constructor : AccessibleObject, Member
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        
        
        // *** Constructors ***
        // *** No public constructors ***
        protected Constructor() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        // *** Methods ***
        
        public int hashCode() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public int getModifiers() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  equals(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public string  getName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getDeclaringClass() { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public Class[] getParameterTypes() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// newInstance takes the constructor arguments as an object array and throws before reading
        /// it, so argument count and types are never checked here.
        /// </summary>
        public object newInstance(object [] param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public Class[] getExceptionTypes() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}

/*
 * Declares the reflected-method type, derived from AccessibleObject and implementing Member. It
 * exposes invocation and signature accessors, all of which throw the configuration-error message.
 */
using java.lang;

namespace java.lang.reflect
{
    /// <summary>
    /// Construction throws from AccessibleObject() before this class's own protected constructor
    /// body runs.
    /// </summary>
    public class Method : AccessibleObject, Member
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        protected Method() { throw new System.Exception(ProxyCalledExceptionMsg); }


        // *** Methods ***
        
        public int hashCode() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public int getModifiers() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// invoke takes the target object and the argument array. It throws before using either, so
        /// the method is never called and no return value is boxed.
        /// </summary>
        public object  invoke(object param1, object [] param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  equals(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public string  getName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getDeclaringClass() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class[] getParameterTypes() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getReturnType() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class [] getExceptionTypes() { throw new System.Exception(ProxyCalledExceptionMsg); }

    }
}

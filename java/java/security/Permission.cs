/*
 * Declares the root permission type as a serializable MarshalByRefObject implementing Guard. Its
 * constructors and every method throw the configuration-error message.
 */
using System;

namespace java.security
{
    /// <summary>
    /// BasicPermission and, through it, RuntimePermission derive from this class, so every
    /// construction in that chain ends here with this class's exception.
    /// </summary>
    public class Permission : MarshalByRefObject, Guard, java.io.Serializable
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        
        // *** Constructors ***
        
        public Permission(string param1) { throw new Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// Both constructors throw. The one taking a string never reaches a point where it stores
        /// the name.
        /// </summary>
        protected Permission() { throw new Exception(ProxyCalledExceptionMsg); }
        
        
        // *** Methods ***
        
        public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
        public bool  equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
        public string  getName() { throw new Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
        public string getActions() { throw new Exception(ProxyCalledExceptionMsg); }
        public bool  implies(Permission param1) { throw new Exception(ProxyCalledExceptionMsg); }        
        public PermissionCollection newPermissionCollection() { throw new Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// checkGuard is the Guard member. It throws the configuration error, so the object passed
        /// in is never checked.
        /// </summary>
        public void  checkGuard(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
         
    }
}

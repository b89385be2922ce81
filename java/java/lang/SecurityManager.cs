/*
 * Declares the security-check type as a MarshalByRefObject with a public constructor and a long
 * list of check methods, all of which throw the configuration-error message. Most checks are void,
 * so on a real remoted object a normal return would mean permission granted. Through this body
 * every check fails the same way, whatever its arguments.
 */
using java.security;

namespace java.lang
{
    /// <summary>
    /// Unlike most classes here the constructor is public, but it still throws, so `new
    /// SecurityManager()` fails at construction.
    /// </summary>
    public class SecurityManager : System.MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        
        // *** Constructors ***
        
        public SecurityManager() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        
        // *** Methods ***
        
        public void checkPackageAccess(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// checkMemberAccess pairs a Class with an int. The int's meaning is defined by code
        /// outside these files.
        /// </summary>
        public void checkMemberAccess(Class param1, int param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The overload with an extra object argument and the one without both throw, so the
        /// context object is never examined.
        /// </summary>
        public void checkPermission(Permission param1, object param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkPermission(Permission param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkCreateClassLoader() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkPropertiesAccess() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkPropertyAccess(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public ThreadGroup getThreadGroup() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkAccess(Thread param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkAccess(ThreadGroup param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkRead(java.io.FileDescriptor param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The three checkRead overloads take a FileDescriptor, a string with an object, or a
        /// string alone. The matching checkWrite overloads have the same shape minus the
        /// two-argument form.
        /// </summary>
        public void checkRead(string param1, object param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkRead(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkWrite(java.io.FileDescriptor param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkWrite(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkExec(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkExit(int param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkLink(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkDelete(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkSetFactory() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The three-argument checkConnect adds an object after the host string and port. Both
        /// overloads throw.
        /// </summary>
        public void checkConnect(string param1, int param2, object param3) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkConnect(string param1, int param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// This is one of the few checks that returns bool rather than void, but it throws before
        /// any value can be returned.
        /// </summary>
        public bool checkTopLevelWindow(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkAwtEventQueueAccess() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkSystemClipboardAccess() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkPrintJobAccess() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkSecurityAccess(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkMulticast(java.net.InetAddress param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The extra byte parameter distinguishes this checkMulticast overload from the
        /// one-argument form.
        /// </summary>
        public void checkMulticast(java.net.InetAddress param1, byte param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkAccept(string param1, int param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkListen(int param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public object getSecurityContext() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void checkPackageDefinition(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// getInCheck returns bool and throws like the rest.
        /// </summary>
        public bool getInCheck() { throw new System.Exception(ProxyCalledExceptionMsg); }

    }
}

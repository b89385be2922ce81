 
/*
 * Declares the reflective type-description class as a .NET type in which every constructor and
 * method throws a System.Exception with a fixed configuration-error message. Code can compile
 * against these signatures, but any call that actually runs this body fails. Because the class
 * derives from MarshalByRefObject, a remoting proxy for it forwards calls instead of executing
 * this code, and the message points at remoting configuration for the case where this body runs.
 * Its members return ClassLoader, Package and the reflect types, which links the files by
 * signature only.
 */
namespace java.lang
{
    /// <summary>
    /// Deriving from MarshalByRefObject means instances cross a remoting boundary as references
    /// rather than copies. The java.io.Serializable interface is only implemented here, with
    /// nothing to satisfy in this body.
    /// </summary>
    public class Class : System.MarshalByRefObject, java.io.Serializable
    {
        /// <summary>
        /// C# runs instance field initializers before any constructor body, so this text is already
        /// set when the protected constructor throws. Each class in these files keeps its own
        /// private copy, so rewording it here changes only this class's errors.
        /// </summary>
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";
        
        // *** Constructors ***
         
        protected Class() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        
        // *** Methods ***
        
        public bool  isInstance(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// Like every member of this class, it throws before producing a value. Because the thrown
        /// type is System.Exception itself, only a catch for System.Exception or a broader filter
        /// will stop it.
        /// </summary>
        public int  getModifiers() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  toString() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  desiredAssertionStatus() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// forName is declared as an instance method, so a caller needs a Class instance first, and
        /// the throwing constructor cannot supply one.
        /// </summary>
        public Class  forName(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// This overload adds a bool and a ClassLoader to the name. It throws the same message as
        /// the one-argument form, so the choice of overload never changes the outcome.
        /// </summary>
        public Class forName(string param1, bool param2, ClassLoader param3) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public ClassLoader  getClassLoader() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class[]  getClasses() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getComponentType() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The parameter types are passed as a Class array. The result type, reflect.Constructor,
        /// throws from its own constructor too, so no value of it is produced through these files.
        /// </summary>
        public java.lang.reflect.Constructor getConstructor(Class[] param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Constructor[] getConstructors() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class[] getDeclaredClasses() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Constructor getDeclaredConstructor(Class[] param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Constructor[] getDeclaredConstructors() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Field getDeclaredField(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Field[] getDeclaredFields() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Method getDeclaredMethod(string param1, Class[] param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Method[] getDeclaredMethods() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class  getDeclaringClass() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Field getField(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Field[] getFields() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class[] getInterfaces() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Method getMethod(string param1, Class[] param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.lang.reflect.Method[] getMethods() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Package  getPackage() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.security.ProtectionDomain  getProtectionDomain() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.net.URL  getResource(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public java.io.InputStream  getResourceAsStream(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public object[] getSigners() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class  getSuperclass() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool isArray() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  isAssignableFrom(Class param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  isInterface() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public bool  isPrimitive() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// Callers see the configuration-error exception here, never a null or a new object.
        /// </summary>
        public object  newInstance() { throw new System.Exception(ProxyCalledExceptionMsg); }

    }
}

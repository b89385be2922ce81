/*
 * Declares the reflected-field type, derived from AccessibleObject and implementing Member. It
 * offers a generic get/set pair plus typed getters and setters for bool, byte, short, char, int,
 * long, float and double. Every one of them throws the configuration-error message, so no field
 * value is ever read or written through this body.
 */
using java.lang;

namespace java.lang.reflect
{
    /// <summary>
    /// Construction fails in the AccessibleObject base constructor before this class's protected
    /// constructor body runs.
    /// </summary>
    public class Field : AccessibleObject, Member
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        protected Field() { throw new System.Exception(ProxyCalledExceptionMsg); }


        // *** Methods ***
        
        public int hashCode() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public int getModifiers() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// Each typed getter takes the target object as its only argument and returns the named
        /// primitive, but throws first. A null target is therefore never examined.
        /// </summary>
        public bool  getBoolean(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public byte  getByte(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public short  getShort(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public char  getChar(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public int  getInt(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public long  getLong(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public float  getFloat(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public double  getDouble(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public bool  equals(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public string  getName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The untyped get returns object. It throws like the typed getters, so no boxing or
        /// conversion happens.
        /// </summary>
        public object  get(object param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getDeclaringClass() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Class getType() { throw new System.Exception(ProxyCalledExceptionMsg); }        
        /// <summary>
        /// set takes the target and the new value as objects. Nothing is assigned before the throw,
        /// so a failed call leaves no partial change.
        /// </summary>
        public void  set(object param1, object param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The typed setters take the target first and the primitive value second, in the same
        /// order as set.
        /// </summary>
        public void setBoolean(object param1, bool param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setByte(object param1, byte param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setChar(object param1, char param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setDouble(object param1, double param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setFloat(object param1, float param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void setInt(object param1, int param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setLong(object param1, long param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setShort(object param1, short param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}

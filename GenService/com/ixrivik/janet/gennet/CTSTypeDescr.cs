namespace com.ixrivik.janet.gennet 
{
	using System;

	/// <summary>
	/// Simple class encapsulating type descriptors 
	/// needed for contructing .NET JNI wrappers.
	/// </summary>
	internal class CTSTypeDescr  
	{
		/// <summary>
		/// Both type and returnValue are held as object, so callers must cast them back to the type
		/// they stored.
		/// </summary>
		public string typeName = null;		// Name of the type
		public object type = null;			// System.Type of TypeName
		/// <summary>
		/// Stays null unless the constructor is given a value; it is meant for primitive CTS types,
		/// whose wrappers need a default return.
		/// </summary>
		public object returnValue = null;	// A dummy value to be returned by the JNI wrapper
											// implementing a method corresponding to the method
											// represented by this CTSTypeDescr
	
		/// <summary>
		/// Constructor for CTSTypeDescr objects.
		/// </summary>
		/// <param name="typeName"> String representation of the type of  
		///					(typically fully qualified) this object's type name. </param>
		/// <param name="type">System.Type for typeName</param>
		/// <param name="returnValue">A  default value to be returned by the 
		///											JNI wrapper implementing this Methods  
		///											method, for primitive CTS types</param>
		public CTSTypeDescr(string typeName, object type, object returnValue)  
		{
			this.typeName = typeName;
			this.type = type;
			this.returnValue = returnValue;
		}
	}

} // namespace com.ixrivik.janet.gennet

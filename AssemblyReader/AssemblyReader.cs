/*
 * Loads the assembly named by the first command-line argument and writes an indented XML
 * description of its types and their members to standard output. Main calls Get, which opens the
 * shared xmlWriter and hands control to WriteAssembly; that calls WriteType for each type, and
 * WriteType calls the per-member writers. WriteType also queues base types in refTypes. After the
 * assembly's own types, WriteReferencedTypes writes each queued type it can resolve as a further
 * Type element, and repeats until nothing is pending. Failures are reported to the event log under
 * a fixed source name and echoed to the console.
 */
using System;
using System.IO;
using System.Xml;
using System.Reflection;
using System.Diagnostics;
using System.Collections; 

namespace AssemblyReader
{
	/// <summary>
	/// AssemblyReader inspects an assembly and
	/// returns the information in a structured way.
	/// </summary>
	internal class AssemblyReader
	{
    /// <summary>
    /// Event log source name used both for the error entry in Main and for the warnings about
    /// unresolved referenced types.
    /// </summary>
    private static string serviceName = "GenService";
    /// <summary>
    /// Main fills this with the reader's own informational version, and it is written into every
    /// description as the Version element; it stays "(unknown)" when Get runs without Main or the
    /// attribute is absent.
    /// </summary>
    private static string version = "(unknown)";

    private Assembly assembly = null;
    /// <summary>
    /// Shared by every Write method but only set while Get runs, and reset to null afterwards, so
    /// those methods work only when called from within Get.
    /// </summary>
    private XmlTextWriter xmlWriter = null;
    /// <summary>
    /// Maps a type's full name to its output state. A null value means the type is queued but not
    /// yet written, "generated" means a Type element exists, and "error" means Type.GetType could
    /// not resolve it. It is not cleared between Get calls on the same instance.
    /// </summary>
    private Hashtable refTypes = new Hashtable();
    /// <summary>
    /// Used as a set (all values are null) of names in full, short and IL spellings that
    /// AddReferenceType never queues, so base chains stop at System.Object or
    /// System.MarshalByRefObject.
    /// </summary>
    private static Hashtable knownTypes = null;

    /// <summary>
    /// Trailing array, by-ref and pointer markers are removed before a name is looked up, so
    /// "Foo[]", "Foo&amp;" and "Foo*" all become "Foo".
    /// </summary>
    private static char[] stripFromType = new char[] { '[', ']', '&', '*'};

    
    /// <summary>
    /// static constructor
    /// </summary>
    static AssemblyReader()
    {
      knownTypes = new Hashtable();

      knownTypes.Add("System.Void", null);
      knownTypes.Add("void", null);
      knownTypes.Add("bool", null);
      knownTypes.Add("byte", null);
      knownTypes.Add("short", null);
      knownTypes.Add("int", null);
      knownTypes.Add("char", null);
      knownTypes.Add("System.String", null);
      knownTypes.Add("String", null);
      knownTypes.Add("float32", null); 
      knownTypes.Add("float64", null);
      knownTypes.Add("int8", null);
      knownTypes.Add("int16", null);
      knownTypes.Add("int32", null);
      knownTypes.Add("int64", null);      
      knownTypes.Add("unsigned int8", null);
      knownTypes.Add("unsigned int16", null);
      knownTypes.Add("unsigned int32", null);
      knownTypes.Add("unsigned int64", null);
      knownTypes.Add("System.Boolean", null);
      knownTypes.Add("Boolean", null);
      knownTypes.Add("System.Char", null);
      knownTypes.Add("Char", null);
      knownTypes.Add("System.Single", null);
      knownTypes.Add("Single", null);
      knownTypes.Add("System.Double", null);
      knownTypes.Add("Double", null);
      knownTypes.Add("System.Int8", null);
      knownTypes.Add("Int8", null);      
      knownTypes.Add("System.Int16", null);
      knownTypes.Add("Int16", null);
      knownTypes.Add("System.Int32", null);
      knownTypes.Add("Int32", null);
      knownTypes.Add("System.Int64", null);
      knownTypes.Add("Int64", null);      
      knownTypes.Add("System.Byte", null);
      knownTypes.Add("Byte", null);      
      knownTypes.Add("System.UInt16", null);
      knownTypes.Add("UInt16", null);
      knownTypes.Add("System.UInt32", null);
      knownTypes.Add("UInt32", null);
      knownTypes.Add("System.UInt64", null);
      knownTypes.Add("UInt64", null);
      knownTypes.Add("System.MarshalByRefObject", null);
      knownTypes.Add("System.Object", null);
    }

    static void Main(string[] args)
    {
      AssemblyReader reader = null; 
      string outputData = null;
      try {
        version = AssemblyReader.GetAssemblyVersion();
        reader = new AssemblyReader();
        // With no argument, args[0] throws IndexOutOfRangeException, which the catch below reports
        // like any other failure.
        outputData = reader.Get(args[0]);        
        Console.Out.Write(outputData);
      } catch( Exception e ) {
        // Writing the event log entry can throw, for example when the source is not registered or
        // the process lacks permission; the message is echoed to the console all the same.
        try {
          EventLog.WriteEntry(serviceName, e.Message, EventLogEntryType.Error);
        } catch( Exception ) {
        }
        Console.Out.Write( e.Message );
      }
      // Flush runs on both the success and the error path, so either the XML or the message
      // reaches the output.
      Console.Out.Flush();
    }


    
    /// <summary>
    /// Get the assembly description
    /// </summary>
    /// <param name="assemblyFileName">assembly fileName</param>
    /// <returns>XML assembly description</returns>
    public string Get(string assemblyFileName) {
      StringWriter stringWriter = new StringWriter();
      string result = null;
      bool success = false;

      // LoadFrom throws for a missing or unloadable file rather than returning null; the exception
      // propagates to Main.
      assembly = Assembly.LoadFrom(assemblyFileName); 
      
      if( assembly != null && stringWriter != null ) {    

        xmlWriter = new XmlTextWriter(stringWriter);
        xmlWriter.Formatting = Formatting.Indented;
        // WriteStartDocument emits the XML declaration, and WriteEndDocument is reached only after
        // WriteAssembly reports success.
        xmlWriter.WriteStartDocument();
        success = WriteAssembly(assembly);
        if(success == true) {
          xmlWriter.WriteEndDocument();          
        } else {
          throw new System.Exception("Unable to create assembly description for assembly: " + assemblyFileName);
        }

        xmlWriter.Flush();
        xmlWriter.Close();

        // The StringWriter holds the complete text only after the writer is flushed and closed, so
        // ToString must come last.
        result = stringWriter.ToString();
      }

      assembly = null;
      xmlWriter = null;
      return result;
    }
   
    /// <summary>
    /// Create writes an assembly to xml writer.
    /// </summary>
    /// <param name="assembly">assembly must not be null</param>
    /// <returns>true if successful</returns>
    private bool WriteAssembly(Assembly assembly) {
      bool success = true;
      Type[] types = null;
      AssemblyName assemblyName = assembly.GetName();

      // The Version element carries this tool's version from the static field, not the inspected
      // assembly's version; the inspected assembly's version is part of the FullName written in
      // the name attribute.
      xmlWriter.WriteStartElement("Assembly");
      xmlWriter.WriteAttributeString("name", assembly.FullName);
      xmlWriter.WriteElementString("Version", version);
      xmlWriter.WriteElementString("Name", assemblyName.Name);

      // GetTypes throws ReflectionTypeLoadException when any type cannot be loaded, which ends the
      // whole description.
      types = assembly.GetTypes();
      foreach( Type type in types ) {
        // Types with special names, or with names starting with '$' or '<', are left out of the
        // description.
        if(!type.IsSpecialName && type.Name[0] != '$' && type.Name[0] != '<'  ) {
          success = WriteType(type);
          if(success == false) {
            break;
          }         
        }
      }
      // Referenced types are appended as further Type elements inside the same Assembly element,
      // after the assembly's own types. This runs even when a WriteType call returned false.
      WriteReferencedTypes();

      xmlWriter.WriteEndElement();
      return success;
    }

    /// <summary>
    /// Write the Type to XmlWriter
    /// </summary>
    /// <param name="type">assembly Type (must not be null)</param>
    /// <returns>true if successful</returns>
    private bool WriteType(Type type) {
      bool success = true;

      // The name is marked before writing, so a later AddReferenceType call for it finds the key
      // and does not queue it. For example, if class B : A is listed before A, A is queued with
      // null first and then overwritten with "generated" when A's own turn comes, so it is written
      // once.
      refTypes[type.FullName] = "generated";

      xmlWriter.WriteStartElement("Type");
      xmlWriter.WriteAttributeString("id", type.FullName);
      xmlWriter.WriteElementString("Name", type.Name);
      xmlWriter.WriteElementString("GUID", XmlConvert.ToString(type.GUID));
      xmlWriter.WriteElementString("Namespace", type.Namespace);
      Type baseType = type.BaseType;
      // BaseType is null for interfaces and System.Object, which gives an empty BaseType element.
      xmlWriter.WriteElementString("BaseType", baseType != null ? type.BaseType.FullName : "" );
      if( baseType != null ) {
        // Only base types are queued; field, property and parameter types are written by name
        // alone.
        AddReferenceType(baseType.FullName);
      }
      xmlWriter.WriteElementString("IsClass", XmlConvert.ToString(type.IsClass));
      // IsSubclassOf is strict, so System.Exception itself reports false, while any class derived
      // from it reports true.
      xmlWriter.WriteElementString("IsException", XmlConvert.ToString(type.IsSubclassOf(System.Type.GetType("System.Exception"))));
      xmlWriter.WriteElementString("IsInterface", XmlConvert.ToString(type.IsInterface));
      xmlWriter.WriteElementString("IsPublic", XmlConvert.ToString(type.IsPublic));     
      xmlWriter.WriteElementString("IsMarshalByRef", XmlConvert.ToString(type.IsMarshalByRef));
      xmlWriter.WriteElementString("IsSerializable", XmlConvert.ToString(type.IsSerializable));

      // Fields include non-public ones, while the member kinds below are limited to public ones.
      // Without DeclaredOnly, members inherited from base types can also appear, which is why each
      // element records its DeclaringType.
      FieldInfo[] fields = type.GetFields(BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic);
      foreach( FieldInfo field in fields ) {
        success = WriteField(field);
        if(success == false) {
          break;
        }
      }

      PropertyInfo[] properties = type.GetProperties(BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public);
      foreach( PropertyInfo property in properties ) {
        success = WriteProperty(property);
        if(success == false) {
          break;
        }
      }

      ConstructorInfo[] constructors = type.GetConstructors(BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public);
      foreach( ConstructorInfo constructor in constructors ) {
        success = WriteConstructor(constructor, type.Name);
        if(success == false) {
          break;
        }
      }

      // GetMethods also returns property accessors such as get_X, so these appear as Method
      // elements next to the matching Property elements.
      MethodInfo[] methods = type.GetMethods(BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public);
      foreach( MethodInfo method in methods ) {
        success = WriteMethod(method);
        if(success == false) {
          break;
        }
      }
      
      EventInfo[] events = type.GetEvents(BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public);
      foreach( EventInfo evt in events ) {
        success = WriteEvent(evt);
        if(success == false) {
          break;
        }
      }

      // GetInterfaces also includes interfaces implemented by base types, not only those declared
      // on this type.
      Type[] interfaces = type.GetInterfaces();
      foreach( Type interfaceType in interfaces ) {
        success = WriteInterface(interfaceType);
        if(success == false) {
          break;
        }
      }
      
      xmlWriter.WriteEndElement();
      return success;
    }

    /// <summary>
    /// Write field to XmlWriter
    /// </summary>
    /// <param name="field">FieldInfo</param>
    /// <returns></returns>
    private bool WriteField(FieldInfo field) {
      bool success = true;

      xmlWriter.WriteStartElement("Field");
      // The id is the member's ToString text, which combines the type and the name (for example
      // "Int32 count"), so it is readable and differs between overloads.
      xmlWriter.WriteAttributeString("id", field.ToString());   
      xmlWriter.WriteElementString("Name", field.Name);
      xmlWriter.WriteElementString("Type", field.FieldType.FullName);
      xmlWriter.WriteElementString("DeclaringType", field.DeclaringType.FullName);
      xmlWriter.WriteElementString("IsPrivate", XmlConvert.ToString(field.IsPrivate));
      xmlWriter.WriteElementString("IsPublic", XmlConvert.ToString(field.IsPublic));
      xmlWriter.WriteElementString("IsStatic", XmlConvert.ToString(field.IsStatic));

      xmlWriter.WriteEndElement();
      return success;
    }
    
    /// <summary>
    /// Write property to XmlWriter
    /// </summary>
    /// <param name="property">PropertyInfo</param>
    /// <returns></returns>
    private bool WriteProperty(PropertyInfo property) {
      bool success = true;

      xmlWriter.WriteStartElement("Property");
      xmlWriter.WriteAttributeString("id", property.ToString());   
      xmlWriter.WriteElementString("Name", property.Name);
      xmlWriter.WriteElementString("Type", property.PropertyType.FullName);
      xmlWriter.WriteElementString("DeclaringType", property.DeclaringType.FullName);
      xmlWriter.WriteElementString("CanRead", XmlConvert.ToString(property.CanRead));
      xmlWriter.WriteElementString("CanWrite", XmlConvert.ToString(property.CanWrite));

      xmlWriter.WriteEndElement();
      return success;
    }

    private bool WriteConstructor(ConstructorInfo constructor, string typeName) {
      bool success = true;
      xmlWriter.WriteStartElement("Constructor");
      xmlWriter.WriteAttributeString("id", constructor.ToString());   
      // ConstructorInfo.Name is ".ctor", so the declaring type's simple name is written instead.
      xmlWriter.WriteElementString("Name", typeName);
      xmlWriter.WriteElementString("DeclaringType", constructor.DeclaringType.FullName);
      xmlWriter.WriteElementString("IsAbstract", XmlConvert.ToString(constructor.IsAbstract));
      xmlWriter.WriteElementString("IsPrivate", XmlConvert.ToString(constructor.IsPrivate));
      xmlWriter.WriteElementString("IsPublic", XmlConvert.ToString(constructor.IsPublic));
      xmlWriter.WriteElementString("IsStatic", XmlConvert.ToString(constructor.IsStatic));
      xmlWriter.WriteElementString("IsVirtual", XmlConvert.ToString(constructor.IsVirtual));
      
      success = WriteParameters(constructor.GetParameters());

      xmlWriter.WriteEndElement();

      return success;
    }

    private bool WriteMethod(MethodInfo method) {
      bool success = true;
      xmlWriter.WriteStartElement("Method");
      xmlWriter.WriteAttributeString("id", method.ToString());
      xmlWriter.WriteElementString("Name", method.Name);
      xmlWriter.WriteElementString("DeclaringType", method.DeclaringType.FullName);
      xmlWriter.WriteElementString("ReturnType", method.ReturnType.FullName);
      xmlWriter.WriteElementString("IsAbstract", XmlConvert.ToString(method.IsAbstract));
      xmlWriter.WriteElementString("IsPrivate", XmlConvert.ToString(method.IsPrivate));
      xmlWriter.WriteElementString("IsPublic", XmlConvert.ToString(method.IsPublic));
      // The flag is derived from the return type's serializability and base chain; see
      // IsObjectByRef.
      xmlWriter.WriteElementString("IsReturnObjectByRef", XmlConvert.ToString(IsObjectByRef(method.ReturnType)));
      xmlWriter.WriteElementString("IsStatic", XmlConvert.ToString(method.IsStatic));
      xmlWriter.WriteElementString("IsVirtual", XmlConvert.ToString(method.IsVirtual));
      
      success = WriteParameters(method.GetParameters());

      xmlWriter.WriteEndElement();

      return success;
    }

    private bool WriteParameters(ParameterInfo[] parameters ) {
      bool success = true;

      foreach( ParameterInfo parameter in parameters ) {
        xmlWriter.WriteStartElement("Parameter");
        // The parameter name serves as the id, which is unique within one parameter list.
        xmlWriter.WriteAttributeString("id", parameter.Name);
        xmlWriter.WriteElementString("Name", parameter.Name);
        // For ref and out parameters, the type name ends in '&' (for example "System.Int32&") and
        // IsByRef below is true; IsOut separates out parameters from ref parameters.
        xmlWriter.WriteElementString("Type", parameter.ParameterType.FullName);
        xmlWriter.WriteElementString("IsObjectByRef", XmlConvert.ToString(IsObjectByRef(parameter.ParameterType)));
        xmlWriter.WriteElementString("IsOptional", XmlConvert.ToString(parameter.IsOptional));
        xmlWriter.WriteElementString("IsOut", XmlConvert.ToString(parameter.IsOut));
        xmlWriter.WriteElementString("IsByRef", XmlConvert.ToString(parameter.ParameterType.IsByRef));
        xmlWriter.WriteEndElement();       
      }

      return success;
    }
   
    private bool WriteEvent(EventInfo eventInfo) {
      bool success = true;
      return success;
    }

    private bool WriteInterface(Type interfaceType) {
      bool success = true;

      xmlWriter.WriteStartElement("Interface");
      xmlWriter.WriteAttributeString("id", interfaceType.FullName);
      xmlWriter.WriteElementString("Name", interfaceType.FullName);
      xmlWriter.WriteEndElement();

      return success;
    }


    /// <summary>
    /// Returns true only when the type is not marked serializable and the type itself or one of its
    /// bases has the full name System.MarshalByRefObject. For example, a non-serializable class
    /// deriving from MarshalByRefObject gives true, String gives false because it is serializable,
    /// and a serializable subclass of MarshalByRefObject also gives false.
    /// </summary>
    private bool IsObjectByRef(Type type) {
      bool val = false;

      if(!type.IsSerializable) {
        Type walkType = type;
        while( walkType != null ) {
          if(walkType.FullName == "System.MarshalByRefObject") {
            val = true;
            break;
          }
          walkType = walkType.BaseType;
        }
      }
      return val;
    }

    /// <summary>
    /// Reads the informational version of the running reader, not of the inspected assembly, and
    /// falls back to "(unknown)" when the attribute is missing.
    /// </summary>
    public static string GetAssemblyVersion()
    {
      string version = "(unknown)";
      AssemblyInformationalVersionAttribute assemblyInformationalVersionAttribute = Attribute.GetCustomAttribute(Assembly.GetExecutingAssembly(), typeof(AssemblyInformationalVersionAttribute)) as AssemblyInformationalVersionAttribute;
      if(assemblyInformationalVersionAttribute != null) {
        version = assemblyInformationalVersionAttribute.InformationalVersion;
      }
      return version;
    }

    private void AddReferenceType(string typeFullName) {
      // TrimEnd removes only trailing characters, so "Foo*[]" becomes "Foo" but markers inside the
      // name stay.
      typeFullName = typeFullName.TrimEnd(stripFromType);
      // Known names and names already present in any state are left alone, so each type is queued
      // at most once.
      if( knownTypes.ContainsKey(typeFullName) == false ) {
        if(refTypes.ContainsKey(typeFullName) == false) {
          refTypes.Add(typeFullName, null);
        }
      }
    }

    /// <summary>
    /// This is used when writing the assembly.  It examines all the types
    /// refrenced by the classes abstracted, and writes out classes for those
    /// that haven't already been written.  This effectively writes base
    /// classes.
    /// </summary>
    private void WriteReferencedTypes() {
      // Repeats full scans of refTypes until one pass finishes without changing the table.
      bool loopAgain = true;
      while( loopAgain ) {
        loopAgain = false;
        try {
          // Any write to a Hashtable, even replacing an existing value, invalidates its
          // enumerator. After WriteType or an "error" mark, the next step therefore throws
          // InvalidOperationException and the catch restarts the scan. Entries that are no longer
          // null are skipped, so each restart follows real progress.
          foreach( string typeName in refTypes.Keys) {
            if(refTypes[typeName] == null) {
              // A name that is not assembly-qualified is resolved only in the calling assembly and
              // mscorlib, so base types from other assemblies end up marked "error".
              Type type = Type.GetType(typeName, false);
              if(type != null) {
                // WriteType may queue the resolved type's own base, so chains are followed until
                // they reach a known name. For example, a struct queues System.ValueType, which is
                // then written, and its base System.Object is known.
                WriteType(type);
              } else {
                // Marking the name "error" keeps later passes from trying to resolve it again.
                refTypes[typeName] = "error";
                EventLog.WriteEntry(serviceName, "Unable to retrieve referenced type " + typeName, EventLogEntryType.Warning);
              }
            }
          }
        } catch( System.InvalidOperationException ) {
          loopAgain = true;
        }
      }
    }
	}
}

/*
 * Turns an XML proxy description string into an object model. Parse walks the document with one
 * forward-only XmlTextReader, storing the assembly name, output directory and version, and hands
 * each Class element to ReadClass. ReadClass and the member readers under it all advance that same
 * shared Reader. Each one loops until the end tag of its own element, attaches the object it built
 * to its parent, and returns with the cursor just past that tag. Leaf values come from
 * StringElementValue and BooleanElementValue, which read exactly one node, and the plain data
 * classes at the end hold the result.
 */
using System;
using System.Xml;
using System.Collections;


namespace com.ixrivik.janet.GenService {
	
    public class XmlParser {
	    public string OutputDirectory = null;
	    public string AssemblyName = null;
	    public string Version = null;
	    /// <summary>
	    /// Filled by Parse with one JavaClass per Class element; Parse never clears it, so a second
	    /// call appends to the classes of the first.
	    /// </summary>
	    public ArrayList Classes = new ArrayList();
	    
	    /// <summary>
	    /// Shared cursor for every private reader; it is only assigned inside Parse, so those
	    /// methods work only during a Parse call.
	    /// </summary>
	    XmlTextReader Reader = null;
	    
	    /// <summary>
	    /// Called just after a Constructor start tag; stops at the first Constructor end tag, and
	    /// the constructor is added even if the input ends before that tag.
	    /// </summary>
	    private void ReadCtor(JavaClass javaClass) {
		JavaConstructor ctor = new JavaConstructor();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Access")) {
					ctor.Access = StringElementValue();
				} else if (Reader.Name.Equals("IsOverride")) {
					ctor.IsOverride = BooleanElementValue();
				} else if (Reader.Name.Equals("IsStatic")) {
					ctor.IsStatic = BooleanElementValue();
				} else if (Reader.Name.Equals("Parameter")) {
					// Parameters are appended in document order, which makes list order the
					// signature order.
					ReadParameter(ctor);
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Constructor")) {
					break;
				}
			}
		}
		javaClass.Constructors.Add(ctor);
	    }
	    
	    private void ReadField(JavaClass javaClass) {
		JavaField field = new JavaField();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Access")) {
					field.Access = StringElementValue();
				} else if (Reader.Name.Equals("IsOverride")) {
					field.IsOverride = BooleanElementValue();
				} else if (Reader.Name.Equals("IsStatic")) {
					field.IsStatic = BooleanElementValue();
				} else if (Reader.Name.Equals("Name")) {
					field.Name = StringElementValue();
				} else if (Reader.Name.Equals("Type")) {
					field.TypeName = StringElementValue();
				} else if (Reader.Name.Equals("Value")) {
					field.Value = StringElementValue();
					// For <Value></Value> the next node is the end tag, so StringElementValue
					// returns null; an empty string is folded to null as well, so null alone means
					// the field has no value.
					if ((field.Value == null) || field.Value.Equals("")) {
						field.Value = null;
					}
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Field")) {
					break;
				}
			}
		}
		javaClass.Fields.Add(field);
	    }
	    
	    /// <summary>
	    /// Access and Type both write TypeName, so whichever appears later inside the Interface
	    /// element decides the stored value.
	    /// </summary>
	    private void ReadInterface(JavaClass javaClass) {
		JavaInterface jif = new JavaInterface();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Access")) {
					jif.TypeName = StringElementValue();
				} else if (Reader.Name.Equals("Type")) {
					jif.TypeName = StringElementValue();
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Interface")) {
					break;
				}
			}
		}
		javaClass.Interfaces.Add(jif);
	    }
	    
	    /// <summary>
	    /// Same loop as the JavaMethod overload below, differing only in the list that receives the
	    /// parameter; Parameter children other than Type are ignored.
	    /// </summary>
	    private void ReadParameter(JavaConstructor JavaCtor) {
		JavaParameter parm = new JavaParameter();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Type")) {
					parm.TypeName = StringElementValue();
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Parameter")) {
					break;
				}
			}	
		}
		JavaCtor.Parameters.Add(parm);
	    }
	    
	    private void ReadParameter(JavaMethod javaMethod) {
		JavaParameter parm = new JavaParameter();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Type")) {
					parm.TypeName = StringElementValue();
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Parameter")) {
					break;
				}
			}	
		}
		javaMethod.Parameters.Add(parm);
	    }
	    private void ReadMethod(JavaClass javaClass) {
		JavaMethod method = new JavaMethod();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Access")) {
					method.Access = StringElementValue();
				} else if (Reader.Name.Equals("IsOverride")) {
					method.IsOverride = BooleanElementValue();
				} else if (Reader.Name.Equals("IsStatic")) {
					method.IsStatic = BooleanElementValue();
				} else if (Reader.Name.Equals("Name")) {
					method.Name = StringElementValue();
				} else if (Reader.Name.Equals("Parameter")) {
					ReadParameter(method);
				} else if (Reader.Name.Equals("ReturnType")) {
					method.ReturnTypeName = StringElementValue();
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Method")) {
					break;
				}
			}
		}
		javaClass.Methods.Add(method);
	    }
    	
	    /// <summary>
	    /// Starts right after the Class start tag and dispatches each child by name. Constructor,
	    /// Field, Interface and Method readers consume their own end tags, so this loop never sees
	    /// them. Unknown elements fall through, and their children are matched as if they were
	    /// direct children of Class.
	    /// </summary>
	    private JavaClass ReadClass() {
		JavaClass JavaClass = new JavaClass();
		
		while (Reader.Read()) {
		    if (Reader.NodeType == XmlNodeType.Element) {
				if (Reader.Name.Equals("Access")) {
					JavaClass.Access = StringElementValue();
				} else if (Reader.Name.Equals("Constructor")) {
					ReadCtor(JavaClass);
				} else if (Reader.Name.Equals("EventType")) {
					// Each EventType adds one entry, which is null when the element has no text.
					JavaClass.Events.Add(StringElementValue());
				} else if (Reader.Name.Equals("Field")) {
					ReadField(JavaClass);
				} else if (Reader.Name.Equals("Interface")) {
					ReadInterface(JavaClass);
				} else if (Reader.Name.Equals("IsAbstract")) {
					JavaClass.IsAbstract = BooleanElementValue();
				} else if (Reader.Name.Equals("IsEventListener")) {
					JavaClass.IsEventListener = BooleanElementValue();
				} else if (Reader.Name.Equals("IsException")) {
					JavaClass.IsException = BooleanElementValue();
				} else if (Reader.Name.Equals("IsInterface")) {
					JavaClass.IsInterface = BooleanElementValue();
				} else if (Reader.Name.Equals("IsPassByValue")) {
					JavaClass.IsPassByValue = BooleanElementValue();
				} else if (Reader.Name.Equals("IsStatic")) {
					JavaClass.IsStatic = BooleanElementValue();
				} else if (Reader.Name.Equals("Name")) {
					JavaClass.Name = StringElementValue();
				} else if (Reader.Name.Equals("PackageName")) {
					JavaClass.PackageName = StringElementValue();
				} else if (Reader.Name.Equals("Method")) {
					ReadMethod(JavaClass);
				} else if (Reader.Name.Equals("SuperClassName")) {
					JavaClass.SuperClassName = StringElementValue();
				}
			}
			else if (Reader.NodeType == XmlNodeType.EndElement) {
				if (Reader.Name.Equals("Class")) {
			    	break;
				}
			}
		}
		return JavaClass;
	    }
	    
	    public void Parse(String proxyDescription) {			
	    try {
			Reader = new XmlTextReader(new System.IO.StringReader(proxyDescription));
			// With no resolver, the reader fetches no external resource, such as a DTD, named in
			// the description.
			Reader.XmlResolver = null;
			// Dropping whitespace nodes means the node after a start tag is its text rather than
			// indentation, which the one-node value readers rely on.
			Reader.WhitespaceHandling = WhitespaceHandling.None;
			// MoveToContent stops on the root element and the Read below steps past it, so the
			// root's own name is never compared and scanning starts at its first child.
			Reader.MoveToContent();
			
			while (Reader.Read()) {
				XmlNodeType nType = Reader.NodeType;
				if (nType == XmlNodeType.Element) {
					if (Reader.Name.Equals("Class")) {
						Classes.Add(ReadClass());
					} else if (Reader.Name.Equals("AssemblyName")) {
						AssemblyName = StringElementValue();
					} else if (Reader.Name.Equals("OutputDirectory")) {
						OutputDirectory = StringElementValue();
					} else if (Reader.Name.Equals("Version")) {
						Version = StringElementValue();
					}
				}
			}
	    } finally {
			// Closing in finally releases the reader even when malformed XML makes Read throw; the
			// exception still reaches the caller, and classes read before it stay in Classes.
			if (Reader != null)
				Reader.Close();
	    }
	    }
	    
	    /// <summary>
	    /// Advances exactly one node and returns its value only for a Text node, otherwise null;
	    /// the node read stays consumed either way, and a CDATA section also yields null.
	    /// </summary>
	    private String StringElementValue() {
		String value = null;
		
		if (Reader.Read()) {
	    	if (Reader.NodeType == XmlNodeType.Text) {
				value = Reader.Value;
	    	}
		}
		return value;
	    }
	    
	    /// <summary>
	    /// Uses the same one-node read; only the exact text "true" gives true, so "True", "1" or no
	    /// text all give false.
	    /// </summary>
	    private bool BooleanElementValue() {
		bool value = false;
		
		if (Reader.Read()) {
	    	if (Reader.NodeType == XmlNodeType.Text) {
				if (Reader.Value.Equals("true"))
				value = true;
	    	}	
		}
		return value;
	    }
	    
	}
	
    /// <summary>
    /// Flags default to false and stay so when their elements are absent from the Class element.
    /// </summary>
    public class JavaClass {
	    public bool IsAbstract = false;
	    public bool IsInterface = false;
	    public bool IsException = false;
	    public bool IsPassByValue = false;
	    public bool IsEventListener = false;
	    public bool IsEventSource = false;
	    public bool IsStatic = false;

	    public String Name = null;
	    public String Access = null;
	    public String SuperClassName = null;
	    public String PackageName = null;
	    /// <summary>
	    /// These lists hold JavaConstructor, String, JavaField, JavaInterface and JavaMethod
	    /// objects respectively, each in document order.
	    /// </summary>
	    public ArrayList Constructors = new ArrayList();
	    public ArrayList Events = new ArrayList();
	    public ArrayList Fields = new ArrayList();
	    public ArrayList Interfaces = new ArrayList();
	    public ArrayList Methods = new ArrayList();
    }
    
    public class JavaInterface {
	    public String TypeName = null;		
    }
    
    public class JavaField {
	    public String Name = null;		
	    public String TypeName = null;
	    public String Access = null;
	    public String Value = null;
	    
	    public bool IsStatic = false;
	    public bool IsOverride = false;
    }
    
    public class JavaConstructor {
	    public ArrayList Parameters = new ArrayList();
	    
	    public String Access = null;
    	
	    public bool IsStatic = false;
	    public bool IsOverride = false;
    }
    
    public class JavaMethod {
	    public String Name = null;		
	    public String ReturnTypeName = null;
	    public String Access = null;
    	
	    public bool IsStatic = false;
	    public ArrayList Parameters = new ArrayList();
	    public bool IsOverride = false;
    }

    public class JavaParameter {
	    public String TypeName = null;
    }
}

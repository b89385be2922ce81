/*
 * Declares .NET types that mirror remote Java naming and EJB interfaces for a CD catalogue, so
 * client code can be compiled against them. JNDIContext is the only class with bodies, and each of
 * them throws. When remoting configuration maps it to a remote endpoint, .NET Remoting hands the
 * caller a proxy and calls go to the server instead. The home interfaces produce CD and
 * CDCollection objects, and CDCollection's queries return arrays of CD.
 */
namespace com.ixrivik.janet {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// Deriving from MarshalByRefObject lets .NET Remoting put a proxy in place of this class, so the
/// local bodies below run only when remoting does not intercept construction.
/// </summary>
public class JNDIContext: System.MarshalByRefObject {

////** constructors **////

/* constructor JNDIContext */

/* autoconstructor */
public
JNDIContext() {

    // The message is set before the throw so the exception below carries it. It is the only
    // assignment of the field that the methods throw with.
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";

    // Every local construction fails here, so no usable local instance can exist.
    throw new System.Exception(ProxyCalledExceptionMsg);
}    // JNDIContext


////** class fields **////

private string ProxyCalledExceptionMsg;

////**** Methods ****////

////** setProperty **////

public void setProperty(string param1,string param2) {

// No work is done locally; only a remote object can handle this call.
throw new System.Exception(ProxyCalledExceptionMsg);
}
////** Lookup **////

public System.Object Lookup(string param1,string param2) {

    throw new System.Exception(ProxyCalledExceptionMsg);
}
}//End of JNDIContext

}

namespace java.lang {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

public interface Comparable {

////**** Methods ****////

////** compareTo **////

int compareTo(System.Object param1);

}//End of Comparable

}

namespace javax.ejb {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// Home-side remove takes an object argument, while EJBObject.remove below acts on the object
/// itself.
/// </summary>
public interface EJBHome: java.rmi.Remote {

////**** Methods ****////

////** remove **////

void remove(System.Object param1);

}//End of EJBHome

public interface EJBObject: java.rmi.Remote {

////**** Methods ****////

////** remove **////

void remove();

////** getPrimaryKey **////

System.Object getPrimaryKey();

}//End of EJBObject

}

namespace org.jboss.docs.cmp.cd.interfaces {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// Adds getters and setters for id, title, artist, type and notes to the generic EJB object
/// operations.
/// </summary>
public interface CD: javax.ejb.EJBObject, java.rmi.Remote {

////**** Methods ****////

////** getType **////

System.String getType();

////** getTitle **////

System.String getTitle();

////** setTitle **////

void setTitle(System.String param1);

////** setType **////

void setType(System.String param1);

////** getId **////

int getId();

////** setId **////

void setId(int param1);

////** getArtist **////

System.String getArtist();

////** setArtist **////

void setArtist(System.String param1);

////** getNotes **////

System.String getNotes();

////** setNotes **////

void setNotes(System.String param1);

}//End of CD

}

namespace org.jboss.docs.cmp.cd.interfaces {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// addCd takes an int followed by four strings. findAll and lookupInAnyField return CD arrays, so
/// callers use CD methods on each element.
/// </summary>
public interface CDCollection: javax.ejb.EJBObject, java.rmi.Remote {

////**** Methods ****////

////** addCd **////

void addCd(int param1,System.String param2,System.String param3,System.String param4,System.String param5);

////** deleteAll **////

void deleteAll();

////** findAll **////

CD[] findAll();

////** lookupInAnyField **////

CD[] lookupInAnyField(System.String param1);

}//End of CDCollection

}

namespace org.jboss.docs.cmp.cd.interfaces {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// create takes no arguments and yields a CDCollection.
/// </summary>
public interface CDCollectionHome: javax.ejb.EJBHome, java.rmi.Remote {

////**** Methods ****////

////** create **////

CDCollection create();

}//End of CDCollectionHome

}

namespace org.jboss.docs.cmp.cd.interfaces {
using System.Net.Sockets;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

/// <summary>
/// Both methods take one int and return a CD.
/// </summary>
public interface CDHome: javax.ejb.EJBHome, java.rmi.Remote {

////**** Methods ****////

////** create **////

CD create(int param1);

////** findByPrimaryKey **////

CD findByPrimaryKey(int param1);

}//End of CDHome

}

/*
 * Declares classes and interfaces so client code can compile against a remote naming context and
 * an account bean with its home, its remote object and a Java-style enumeration. Every JNDIContext
 * member throws, so its calls work only when remoting configuration routes them to a remote
 * object.
 */
namespace com.ixrivik.janet
{
	public
	class JNDIContext : System.MarshalByRefObject
	{
		System.String ProxyCalledExceptionMsg;

		public JNDIContext()
		{
			ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
			// The constructor always throws, so constructing this class locally fails unless
			// remoting configuration intercepts construction.
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public void	setProperty(System.String param1,System.String param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public object	Lookup(System.String param1,System.String param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
    }
}


namespace examples.ejb.basic.beanManaged
{
public
interface Account : javax.ejb.EJBObject, java.rmi.Remote
{
	double deposit(double param1);
	double withdraw(double param1);
	double balance();
}

public
interface AccountHome : javax.ejb.EJBHome, java.rmi.Remote
{
	Account create(System.String param1,double param2);
	Account findByPrimaryKey(System.String param1);
	/// <summary>
	/// Read the returned enumeration by calling hasMoreElements before each nextElement.
	/// </summary>
	java.util.Enumeration findBigAccounts(double param1);
}
}

namespace java
{
namespace util
{
public
interface Enumeration
{
	System.Object nextElement();
	bool hasMoreElements();
}
}
}

namespace javax 
{
namespace ejb 
{
public
interface EJBHome : java.rmi.Remote
{
	void remove(System.Object param1);
}

public
interface EJBObject : java.rmi.Remote
{
	void remove();
	System.Object getPrimaryKey();
}
}
}

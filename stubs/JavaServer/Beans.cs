// Stand-in for the Java side's beans: each implements the proxy assemblies' own interfaces and
// keeps its state in memory.
extern alias proxies;
extern alias cd;
extern alias account;

using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Remoting;
using CD = cd::org.jboss.docs.cmp.cd.interfaces.CD;
using CDCollection = cd::org.jboss.docs.cmp.cd.interfaces.CDCollection;
using CDCollectionHome = cd::org.jboss.docs.cmp.cd.interfaces.CDCollectionHome;
using HelloJanet = proxies::com.ixrivik.hello.HelloJanet;
using HelloJanetHome = proxies::com.ixrivik.hello.HelloJanetHome;
using Account = account::examples.ejb.basic.beanManaged.Account;
using AccountHome = account::examples.ejb.basic.beanManaged.AccountHome;
using Enumeration = account::java.util.Enumeration;

namespace JavaServer
{
    /// <summary>A bean that remove releases: its clients can no longer reach it.</summary>
    public class RemovableBean : Bean
    {
        public void remove()
        {
            RemotingServices.Disconnect(this);
        }

        public virtual Object getPrimaryKey()
        {
            // A session object here answers null, whereas EJB's getPrimaryKey on a session object
            // throws RemoteException.
            return null;
        }
    }

    /// <summary>A home whose remove releases one of the beans that it created.</summary>
    public class HomeBean : Bean
    {
        /// <summary>
        /// EJB's home remove(Object) takes a primary key, but this one takes the bean itself,
        /// disconnects it and fails the cast for anything else.
        /// </summary>
        public void remove(Object param1)
        {
            ((RemovableBean)param1).remove();
        }
    }

    public class HelloJanetHomeBean : HomeBean, HelloJanetHome
    {
        public HelloJanet create()
        {
            return new HelloJanetBean();
        }
    }

    public class HelloJanetBean : RemovableBean, HelloJanet
    {
        public string hello(string param1)
        {
            return "Hello " + param1 + "!";
        }
    }

    public class CDCollectionHomeBean : HomeBean, CDCollectionHome
    {
        public CDCollection create()
        {
            return new CDCollectionBean();
        }
    }

    public class CDCollectionBean : RemovableBean, CDCollection
    {
        /// <summary>The server's discs, which every collection shares, as entity beans in a database are.</summary>
        static readonly List<CDBean> cds = new List<CDBean>();

        public void addCd(int param1, string param2, string param3, string param4, string param5)
        {
            cds.Add(new CDBean { id = param1, title = param2, artist = param3, type = param4, notes = param5 });
        }

        public void deleteAll()
        {
            cds.Clear();
        }

        public CD[] findAll()
        {
            return cds.ToArray<CD>();
        }

        public CD[] lookupInAnyField(string param1)
        {
            return cds.Where(c => new[] { c.title, c.artist, c.type, c.notes }.Any(field => field.Contains(param1))).ToArray<CD>();
        }
    }

    public class CDBean : RemovableBean, CD
    {
        public int id;
        public string title, artist, type, notes;

        public string getType() { return type; }
        public string getTitle() { return title; }
        public void setTitle(string param1) { title = param1; }
        public void setType(string param1) { type = param1; }
        public int getId() { return id; }
        public void setId(int param1) { id = param1; }
        public string getArtist() { return artist; }
        public void setArtist(string param1) { artist = param1; }
        public string getNotes() { return notes; }
        public void setNotes(string param1) { notes = param1; }

        public override Object getPrimaryKey()
        {
            return id;
        }
    }

    public class AccountHomeBean : Bean, AccountHome
    {
        readonly Dictionary<string, AccountBean> accounts = new Dictionary<string, AccountBean>();

        public Account create(string param1, double param2)
        {
            var account = new AccountBean { id = param1, amount = param2 };
            accounts[param1] = account;
            return account;
        }

        public Account findByPrimaryKey(string param1)
        {
            AccountBean account;
            if (!accounts.TryGetValue(param1, out account)) {
                // A missing key throws ArgumentException here, where an EJB home's
                // findByPrimaryKey throws ObjectNotFoundException.
                throw new ArgumentException("No account " + param1);
            }
            return account;
        }

        public Enumeration findBigAccounts(double param1)
        {
            return new EnumerationBean(accounts.Values.Where(a => a.amount > param1).ToArray());
        }

        public void remove(Object param1)
        {
            accounts.Remove((string)param1);
        }
    }

    public class AccountBean : RemovableBean, Account
    {
        public string id;
        public double amount;

        public double deposit(double param1) { return amount += param1; }
        public double withdraw(double param1) { return amount -= param1; }
        public double balance() { return amount; }

        public override Object getPrimaryKey()
        {
            return id;
        }
    }

    public class EnumerationBean : Bean, Enumeration
    {
        readonly Object[] elements;
        int next;

        public EnumerationBean(Object[] elements)
        {
            this.elements = elements;
        }

        public Object nextElement()
        {
            // Past the end this throws IndexOutOfRangeException, whereas java.util.Enumeration's
            // nextElement throws NoSuchElementException.
            return elements[next++];
        }

        public bool hasMoreElements()
        {
            return next < elements.Length;
        }
    }
}

// Example of AccountProxy.dll: reaches the accounts that the Java side serves, with the values
// that the user types. From out/AccountProxy, with stubs/JavaServer started (see the README):
//   csharp -r:System.Runtime.Remoting -r:AccountProxy.dll ../../AccountProxy/account-example.csx
using System.Runtime.Remoting;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting.Channels.Tcp;
using com.ixrivik.janet;
using examples.ejb.basic.beanManaged;

ChannelServices.RegisterChannel(new TcpClientChannel(), false);
RemotingConfiguration.RegisterWellKnownClientType(typeof(JNDIContext), "tcp://localhost:8090/JNDIContext");
var context = new JNDIContext();
var home = (AccountHome)context.Lookup("examples.ejb.basic.beanManaged.AccountHome", "examples/AccountHome");

Console.Write("Account id: ");
string id = Console.ReadLine();
Console.Write("Opening balance: ");
Account account = home.create(id, double.Parse(Console.ReadLine()));
Console.Write("Deposit: ");
Console.WriteLine("Balance after deposit: " + account.deposit(double.Parse(Console.ReadLine())));
Console.Write("Withdraw: ");
Console.WriteLine("Balance after withdrawal: " + account.withdraw(double.Parse(Console.ReadLine())));
Console.WriteLine("Balance of " + id + " found again: " + home.findByPrimaryKey(id).balance());
Console.Write("List the accounts with a balance above: ");
for (java.util.Enumeration big = home.findBigAccounts(double.Parse(Console.ReadLine())); big.hasMoreElements(); ) {
	Console.WriteLine(((Account)big.nextElement()).getPrimaryKey());
}

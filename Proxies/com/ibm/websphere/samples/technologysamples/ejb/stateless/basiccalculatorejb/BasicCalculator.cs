/*
 * Remote EJB interface for a calculator: each method takes two doubles and returns their sum,
 * difference, product or quotient.
 */
using java.rmi;
using javax.ejb;

namespace com.ibm.websphere.samples.technologysamples.ejb.stateless.basiccalculatorejb {
public interface BasicCalculator : EJBObject, Remote{
	double makeSum(double d1, double d2); 
	double makeDifference(double d1, double d2);
	double makeProduct(double d1, double d2);
	double makeQuotient(double d1, double d2);
}
}

/*
 * Remote EJB home interface; clients call create to obtain a BasicCalculator reference.
 */
using java.rmi;
using javax.ejb;

namespace com.ibm.websphere.samples.technologysamples.ejb.stateless.basiccalculatorejb {
public interface BasicCalculatorHome:EJBHome, Remote{
	BasicCalculator create();
}
}

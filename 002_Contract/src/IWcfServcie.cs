/*
 * WCF contract with two operations: one maps two doubles to a double, the other returns a DTO
 * built from name and age.
 */
using System.ServiceModel;

namespace Contract
{
    [ServiceContract]
    public interface IWcfServcie
    {
        [OperationContract] double Add(double x, double y);
        [OperationContract] DTO Create(string name, int age);
    }
}

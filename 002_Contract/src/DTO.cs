/*
 * Data-contract record of a name and age, returned by the service's Create operation.
 */
using System.Runtime.Serialization;

namespace Contract
{
    [DataContract]
    public class DTO
    {
        [DataMember] public string Name = string.Empty;
        [DataMember] public int Age = 0;
    }
}

/*
 * Implements the contract's two operations: adding two doubles, and building a DTO from a name and
 * age.
 */
namespace Service
{
    public class WcfServcie : Contract.IWcfServcie
    {
        public double Add(double x, double y)
        {
            return x + y;
        }
        public Contract.DTO Create(string name, int age)
        {
            Contract.DTO dto = new Contract.DTO();
            dto.Name = name;
            // Stores the incremented age, so 30 becomes 31.
            dto.Age = age + 1;

            return dto;
        }
    }
}

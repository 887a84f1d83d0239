namespace SmartDeviceProject1 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")]
    public interface IWcfServcie {
        
        double Add(double x, double y);
        
        DTO Create(string name, int age);
    }
}

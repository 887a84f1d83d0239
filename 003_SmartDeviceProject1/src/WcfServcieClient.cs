namespace SmartDeviceProject1 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public class WcfServcieClient : Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>, IWcfServcie {
        
        public WcfServcieClient() : 
                this(CreateDefaultBinding(), EndpointAddress) {
        }
        
        public WcfServcieClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
            this.addProtectionRequirements(binding);
        }
        
        private AddResponse Add(AddRequest request) {
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.CFInvokeInfo invokeInfo = new Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.CFInvokeInfo();
            invokeInfo.Action = @"http://tempuri.org/IWcfServcie/Add";
            invokeInfo.RequestIsWrapped = true;
            invokeInfo.ReplyAction = @"http://tempuri.org/IWcfServcie/AddResponse";
            invokeInfo.ResponseIsWrapped = true;
            AddResponse rsp = this.Invoke<AddRequest, AddResponse>(invokeInfo, request);
            return rsp;
        }
        
        public double Add(double x, double y) {
            AddRequest request = new AddRequest(x, y);
            AddResponse rsp = this.Add(request);
            return rsp.AddResult;
        }
        
        private CreateResponse Create(CreateRequest request) {
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.CFInvokeInfo invokeInfo = new Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.CFInvokeInfo();
            invokeInfo.Action = @"http://tempuri.org/IWcfServcie/Create";
            invokeInfo.RequestIsWrapped = true;
            invokeInfo.ReplyAction = @"http://tempuri.org/IWcfServcie/CreateResponse";
            invokeInfo.ResponseIsWrapped = true;
            CreateResponse rsp = this.Invoke<CreateRequest, CreateResponse>(invokeInfo, request);
            return rsp;
        }
        
        public DTO Create(string name, int age) {
            CreateRequest request = new CreateRequest(name, age);
            CreateResponse rsp = this.Create(request);
            return rsp.CreateResult;
        }
        
        public static System.ServiceModel.Channels.Binding CreateDefaultBinding() {
            System.ServiceModel.Channels.CustomBinding binding = new System.ServiceModel.Channels.CustomBinding(new System.ServiceModel.Channels.BindingElement[] {
                        new System.ServiceModel.Channels.TextMessageEncodingBindingElement(System.ServiceModel.Channels.MessageVersion.Soap11, System.Text.Encoding.UTF8),
                        new System.ServiceModel.Channels.HttpTransportBindingElement()});
            return binding;
        }
        
        private void addProtectionRequirements(System.ServiceModel.Channels.Binding binding) {
            bool isSecure = Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.IsSecureMessageBinding(binding);
            if ((isSecure == false)) {
                return;
            }
            System.ServiceModel.Security.ChannelProtectionRequirements requirements = new System.ServiceModel.Security.ChannelProtectionRequirements();
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/Add", requirements.IncomingSignatureParts, true);
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/Add", requirements.IncomingEncryptionParts, true);
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/Create", requirements.IncomingSignatureParts, true);
            Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/Create", requirements.IncomingEncryptionParts, true);
            if ((binding.MessageVersion.Addressing == System.ServiceModel.Channels.AddressingVersion.None)) {
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"*", requirements.OutgoingSignatureParts, true);
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"*", requirements.OutgoingEncryptionParts, true);
            }
            else {
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/AddResponse", requirements.OutgoingSignatureParts, true);
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/AddResponse", requirements.OutgoingEncryptionParts, true);
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/CreateResponse", requirements.OutgoingSignatureParts, true);
                Microsoft.Tools.ServiceModel.CFClientBase<IWcfServcie>.ApplyProtection(@"http://tempuri.org/IWcfServcie/CreateResponse", requirements.OutgoingEncryptionParts, true);
            }
            this.Parameters.Add(requirements);
        }
        
        public static System.ServiceModel.EndpointAddress EndpointAddress = new System.ServiceModel.EndpointAddress("http://localhost:8080/wcfService");
    }
}

/*
 * Self-hosts a WCF service in a console process: builds a ServiceHost at a local HTTP address,
 * adds a basic HTTP endpoint and HTTP GET metadata, then serves until input arrives.
 */
using System;
using System.Windows.Forms;
using System.ServiceModel.Channels;
using System.ServiceModel.Description;
using System.ServiceModel;
using Service;

namespace WCFTest
{
    class Program
    {
        static void Main(string[] args)
        {
            //通过代码实现WCF拿到服务端终结点 
            HostingServiceViaCode();

        }

        //在控制台通过代码实现wcf
        private static void HostingServiceViaCode()
        {
            Uri baseAddress = new Uri("http://localhost:8080/wcfService");
            Type serviceType = typeof(Service.WcfServcie);
            using (ServiceHost host = new ServiceHost(serviceType, baseAddress))
            {
                BasicHttpBinding httpBinding = new BasicHttpBinding();
                // The empty relative address places the endpoint at the base address itself.
                host.AddServiceEndpoint(typeof(Contract.IWcfServcie), httpBinding, string.Empty);

                ServiceMetadataBehavior behavior =//加入服务行为
                    host.Description.Behaviors.Find<ServiceMetadataBehavior>();
                // The behavior collection is keyed by type, so an existing one is reused rather
                // than adding a duplicate.
                if (behavior == null)
                {
                    behavior = new ServiceMetadataBehavior();
                    behavior.HttpGetEnabled = true;
                    behavior.HttpGetUrl = baseAddress;
                    host.Description.Behaviors.Add(behavior);

                }
                else
                {
                    behavior.HttpGetEnabled = true;
                    behavior.HttpGetUrl = baseAddress;
                }

                host.Open();
                // Blocks so the host keeps serving; once input arrives, the using block disposes
                // the host.
                Console.Read();
            }
            
        }
    }
}

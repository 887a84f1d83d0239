/*
 * Integration tests that run the built WCFTest.exe under mono with standard input redirected, wait
 * until its WSDL endpoint answers, then post hand-built SOAP 1.1 envelopes and read the result
 * elements from the replies. Each test starts its own host and stops it in a finally block, so
 * Start must come before any Call and Stop must always follow.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Linq;
using System.Threading;
using System.Xml.Linq;
using Xunit;

namespace ServiceTests
{
    /// <summary>
    /// Runs the built WCFTest.exe as a user would and talks SOAP 1.1 to it.
    /// </summary>
    public class HostTests
    {
        const string Url = "http://localhost:8080/wcfService";
        static readonly XNamespace Tempuri = "http://tempuri.org/";
        static readonly XNamespace Dto = "http://schemas.datacontract.org/2004/07/Contract";

        static Process Start()
        {
            string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WCFTest.exe");
            Process host = Process.Start(new ProcessStartInfo("mono", "\"" + exe + "\"")
            {
                UseShellExecute = false,
                RedirectStandardInput = true
            });
            // Polls up to 150 times with 200 ms pauses, about 30 seconds, treating each
            // WebException as the host not listening yet.
            for (int i = 0; i < 150; i++)
            {
                try
                {
                    new WebClient().DownloadString(Url + "?wsdl");
                    return host;
                }
                catch (WebException)
                {
                    Thread.Sleep(200);
                }
            }
            // The host is killed before throwing so the process does not outlive the failed test.
            host.Kill();
            throw new TimeoutException("the host did not answer at " + Url);
        }

        /// <summary>Presses Enter; true when the host then ends by itself.</summary>
        /// <remarks>The service closes at once, but Mono may take up to a minute to end the process:
        /// at exit it waits for an idle thread-pool worker, which parks for 5 to 60 seconds.</remarks>
        static bool Stop(Process host)
        {
            host.StandardInput.WriteLine();
            // 90 seconds leaves margin over Mono's exit delay; on timeout the process is killed
            // and false is returned.
            bool exited = host.WaitForExit(90000);
            if (!exited) host.Kill();
            return exited;
        }

        static XElement Call(string operation, string arguments)
        {
            var client = new WebClient();
            client.Headers["Content-Type"] = "text/xml; charset=utf-8";
            client.Headers["SOAPAction"] = "\"http://tempuri.org/IWcfServcie/" + operation + "\"";
            string reply = client.UploadString(Url,
                "<s:Envelope xmlns:s=\"http://schemas.xmlsoap.org/soap/envelope/\"><s:Body><" + operation +
                " xmlns=\"http://tempuri.org/\">" + arguments + "</" + operation + "></s:Body></s:Envelope>");
            // Single throws unless exactly one tempuri-qualified element named operation plus
            // "Result" is present.
            return XDocument.Parse(reply).Descendants(Tempuri + operation + "Result").Single();
        }

        [Fact]
        public void HostServesTheContractUntilEnterIsPressed()
        {
            Process host = Start();
            string wsdl;
            try
            {
                wsdl = new WebClient().DownloadString(Url + "?wsdl");
            }
            finally
            {
                // Asserting Stop inside finally checks clean shutdown even when the download
                // throws.
                Assert.True(Stop(host));
            }
            Assert.Contains("IWcfServcie", wsdl);
            Assert.Contains("Create", wsdl);
        }

        [Fact]
        public void AddReturnsTheSum()
        {
            Process host = Start();
            try
            {
                // 2.5 + 4 = 6.5, compared as reply text.
                Assert.Equal("6.5", Call("Add", "<x>2.5</x><y>4</y>").Value);
            }
            finally
            {
                Stop(host);
            }
        }

        [Fact]
        public void CreateReturnsTheNameAndTheAgePlusOne()
        {
            Process host = Start();
            try
            {
                XElement dto = Call("Create", "<name>Ann</name><age>30</age>");
                // The returned object's fields use the data-contract namespace, not tempuri, so
                // lookups need Dto.
                Assert.Equal("Ann", dto.Element(Dto + "Name").Value);
                Assert.Equal("31", dto.Element(Dto + "Age").Value);
            }
            finally
            {
                Stop(host);
            }
        }
    }
}

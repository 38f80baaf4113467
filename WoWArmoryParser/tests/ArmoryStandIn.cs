using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Net;
using Xunit;

namespace WoWArmoryParser.Tests
{
    /// <summary>
    /// Starts stubs/armory_server.py on a free loopback port and makes it the proxy of every
    /// web request, as http_proxy does for the programs. Requests keeps what it was asked.
    /// </summary>
    public sealed class ArmoryStandIn : IDisposable
    {
        private readonly Process _server;
        private readonly List<string> _requests = new List<string>();

        public ArmoryStandIn()
        {
            var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
            while (!File.Exists(Path.Combine(dir.FullName, "stubs", "armory_server.py")))
                dir = dir.Parent;
            var start = new ProcessStartInfo("python3", "-u stubs/armory_server.py --port 0")
            {
                WorkingDirectory = dir.FullName,
                UseShellExecute = false,
                RedirectStandardOutput = true,
            };
            _server = Process.Start(start);
            var port = _server.StandardOutput.ReadLine().Split(':')[1];
            new System.Threading.Thread(() =>
            {
                string line;
                while ((line = _server.StandardOutput.ReadLine()) != null)
                    lock (_requests) _requests.Add(line);
            }) { IsBackground = true }.Start();
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + port);
        }

        /// <summary>The request lines so far, each "GET address"; waits a moment for the last.</summary>
        public List<string> Requests
        {
            get
            {
                System.Threading.Thread.Sleep(200);
                lock (_requests) return new List<string>(_requests);
            }
        }

        public void Dispose()
        {
            if (!_server.HasExited) _server.Kill();
        }
    }

    [CollectionDefinition("armory")]
    public class ArmoryCollection : ICollectionFixture<ArmoryStandIn> { }
}

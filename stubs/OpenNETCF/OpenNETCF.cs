// Stand-in for the OpenNETCF Smart Device Framework (not on NuGet): the Stopwatch and the
// network interface list that the program calls, handed on to the desktop framework.
using System.Linq;
using System.Net;
using System.Net.Sockets;

namespace OpenNETCF.Diagnostics
{
    public class Stopwatch
    {
        private readonly System.Diagnostics.Stopwatch inner = new System.Diagnostics.Stopwatch();
        public void Start() { inner.Start(); }
        public void Stop() { inner.Stop(); }
        public void Reset() { inner.Reset(); }
        public long ElapsedMilliseconds { get { return inner.ElapsedMilliseconds; } }
    }
}

namespace OpenNETCF.Net.NetworkInformation
{
    public enum OperationalStatus { Up = 1, Down, Testing, Unknown, Dormant, NotPresent, LowerLayerDown }

    public class NetworkInterface
    {
        private readonly System.Net.NetworkInformation.NetworkInterface inner;
        private NetworkInterface(System.Net.NetworkInformation.NetworkInterface inner) { this.inner = inner; }

        public static NetworkInterface[] GetAllNetworkInterfaces()
        {
            return System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(n => new NetworkInterface(n)).ToArray();
        }

        public string Name { get { return inner.Name; } }
        public OperationalStatus OperationalStatus { get { return (OperationalStatus)(int)inner.OperationalStatus; } }

        /// <summary>The interface's first IPv4 address, or 0.0.0.0 when it has none.</summary>
        public IPAddress CurrentIpAddress
        {
            get
            {
                var address = inner.GetIPProperties().UnicastAddresses.FirstOrDefault(a => a.Address.AddressFamily == AddressFamily.InterNetwork);
                return address == null ? IPAddress.Any : address.Address;
            }
        }
    }
}

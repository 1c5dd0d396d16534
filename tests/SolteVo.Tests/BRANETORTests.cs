using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;
using SolteVo;
using Xunit;

namespace SolteVo.Tests
{
    // Needs the card-terminal stand-in (stubs/card-readers/start) on 127.0.0.1:8181.
    public class BRANETORTests
    {
        [Fact]
        public void AnApprovedSaleGivesCodeZeroWithTheReferenceAndCardNumbers()
        {
            var res = new BRANETOR().StartCommunicate("1500000", "127.0.0.1", 8181);
            Assert.Equal(0, res.Code);
            Assert.Equal("", res.Mass);
            Assert.Matches("^[0-9]{12}$", res.RefNo);
            Assert.Equal("6104337812345678", res.buyerCardNo);
        }

        [Fact]
        public void ADeclinedSaleGivesTheTerminalsCodeInCodeAndMass()
        {
            var res = new BRANETOR().StartCommunicate("9000000000000", "127.0.0.1", 8181);
            Assert.Equal(51, res.Code);
            Assert.Equal("تراکنش ناموفق کد خظای کارتخوان : 51", res.Mass);
        }

        [Fact]
        public void AnUnreachableTerminalLeavesCodeZeroWithTheErrorInMass()
        {
            var res = new BRANETOR().StartCommunicate("1000", "127.0.0.1", 1);
            Assert.Equal(0, res.Code);
            Assert.False(string.IsNullOrEmpty(res.Mass));
        }

        [Fact]
        public void TheFrameCarriesTheKeyLettersInWindows1256()
        {
            var terminal = new TcpListener(IPAddress.Loopback, 0);
            terminal.Start();
            var frame = Task.Run(() =>
            {
                using (var client = terminal.AcceptTcpClient())
                {
                    var stream = client.GetStream();
                    var head = new byte[4];
                    for (int n = 0; n < 4; n += stream.Read(head, n, 4 - n)) { }
                    var body = new byte[int.Parse(Encoding.ASCII.GetString(head))];
                    for (int n = 0; n < body.Length; n += stream.Read(body, n, body.Length - n)) { }
                    return Encoding.GetEncoding("windows-1256").GetString(body);
                }
            });
            new BRANETOR().StartCommunicate("1500", "127.0.0.1", ((IPEndPoint)terminal.LocalEndpoint).Port);
            terminal.Stop();
            Assert.Contains("KY002تتVL00223", frame.Result);
            Assert.Contains("KY002ککVL00228", frame.Result);
        }
    }
}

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
        public void AReplyLongerThan500BytesArrivingInTwoPartsIsReadWhole()
        {
            var terminal = new TcpListener(IPAddress.Loopback, 0);
            terminal.Start();
            var reply = Task.Run(() =>
            {
                using (var client = terminal.AcceptTcpClient())
                {
                    var stream = client.GetStream();
                    stream.Read(new byte[4096], 0, 4096);
                    var body = "RS00200AD600" + new string('x', 600) + "RN012000000123456PN0166104337812345678";
                    var answer = Encoding.ASCII.GetBytes(body.Length.ToString("0000") + body);
                    stream.Write(answer, 0, 100);
                    System.Threading.Thread.Sleep(300);
                    stream.Write(answer, 100, answer.Length - 100);
                }
            });
            var res = new BRANETOR().StartCommunicate("1500", "127.0.0.1", ((IPEndPoint)terminal.LocalEndpoint).Port);
            reply.Wait();
            terminal.Stop();
            Assert.Equal(0, res.Code);
            Assert.Equal("000000123456", res.RefNo);
            Assert.Equal("6104337812345678", res.buyerCardNo);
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

/*
 * Checks Device's tests on model names and address text. It then drives a Card over TCP and a
 * serial port and compares the native calls it made with the expected list. Repeated connects, a
 * move to another address, a failed connect and a repeated Dispose must each log exactly the opens
 * and closes shown.
 */
using System;
using System.IO;
using System.Linq;
using DorroFen;
using Xunit;

namespace CSharpParts.Tests
{
    public class DeviceRuleTests
    {
        [Fact]
        public void IsSB3000_takes_any_model_containing_ZDC()
        {
            // A prefix and lower case still match, while a model without "ZDC" does not.
            Assert.True(Device.IsSB3000(new Card { Model = "x-zdc30" }));
            Assert.False(Device.IsSB3000(new Card { Model = "ZD100" }));
        }

        [Fact]
        public void SupportICCard_takes_models_containing_ZD2F20C()
        {
            Assert.True(Device.SupportICCard(new Card { Model = "zd2f20c-t" }));
            // "ZD2F20" lacks the final C, so it is refused.
            Assert.False(Device.SupportICCard(new Card { Model = "ZD2F20" }));
        }

        [Fact]
        public void IsIpAddress_takes_four_dotted_numbers_only()
        {
            Assert.True(Device.IsIpAddress("127.0.0.1"));
            Assert.False(Device.IsIpAddress("localhost"));
        }
    }

    // Card's links through the CM60 stand-in (stubs/native/cm60), which logs each native call
    // as a "call=" line in its state file.
    public class CardLinkTests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so each test gets its own state file and
        /// starts with no logged calls. Dispose deletes the file again.
        /// </summary>
        private readonly string state = Path.Combine(Path.GetTempPath(), "cm60-" + Guid.NewGuid().ToString("N") + ".state");
        private readonly Card card = new Card();
        /// <summary>
        /// The value is cast once so that Assert.Equal compares it with the short that the Card
        /// methods return.
        /// </summary>
        private const short Success = (short)Card.Result.Success;

        public CardLinkTests()
        {
            Environment.SetEnvironmentVariable("CM60_STATE", state);
        }

        public void Dispose()
        {
            File.Delete(state);
        }

        private static Card.CardParameter Tcp(string ip, string port)
        {
            Card.CardParameter p = new Card.CardParameter(true);
            p.IpAddress = ip.ToCharArray();
            p.IpPort = port.ToCharArray();
            return p;
        }

        private static Card.CardParameter Com(string port)
        {
            Card.CardParameter p = new Card.CardParameter(true);
            p.ComPort = port.ToCharArray();
            return p;
        }

        private string[] Calls()
        {
            // Strips the five-character "call=" prefix. Gives an empty array when no state file
            // exists.
            return File.Exists(state) ? File.ReadAllLines(state).Where(l => l.StartsWith("call=")).Select(l => l.Substring(5)).ToArray() : new string[0];
        }

        [Fact]
        public void Sets_and_reads_the_clock_and_collects_records()
        {
            // Preloads a nonzero clock offset and one record. The clock read after SetCtrlDatetime
            // must then fall within a minute of the PC clock.
            File.WriteAllText(state, "offset=-5400\nrec=0001234567 2024-05-02 08:00:00\n");
            Card.CardParameter p = Tcp("127.0.0.1", "5005");
            Assert.Equal(Success, card.ConnectTcp(ref p, 0));
            Assert.Equal(Success, Card.SetCtrlDatetime(ref p, 0));
            Assert.Equal(Success, Card.GetCtrlDatetime(ref p, 0));
            // GetCtrlDatetime and Collect hand their answer back as characters in p.Baudrate,
            // which Card.ToString turns into text.
            Assert.InRange(DateTime.Parse(Card.ToString(p.Baudrate)), DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1));
            Assert.Equal(Success, Card.Collect(ref p, 0));
            Assert.Equal("0001234567 2024-05-02 08:00:00\n", Card.ToString(p.Baudrate));
            Assert.Equal(Success, card.DisConnectTcp(ref p, 0));
        }

        [Fact]
        public void ConnectTcp_to_the_same_address_twice_connects_once()
        {
            Card.CardParameter p = Tcp("127.0.0.1", "5005");
            Assert.Equal(Success, card.ConnectTcp(ref p, 0));
            Assert.Equal(Success, card.ConnectTcp(ref p, 0));
            card.DisConnectTcp(ref p, 0);
            // The second ConnectTcp to the same address adds no native call.
            Assert.Equal(new[] { "ConnectEx 127.0.0.1:5005 105", "DisConnectEx 127.0.0.1:5005 105" }, Calls());
        }

        [Fact]
        public void ConnectTcp_to_another_address_drops_the_old_link_first()
        {
            Card.CardParameter a = Tcp("127.0.0.1", "5005"), b = Tcp("127.0.0.2", "5006");
            card.ConnectTcp(ref a, 0);
            Assert.Equal(Success, card.ConnectTcp(ref b, 0));
            card.DisConnectTcp(ref b, 0);
            // Moving to another address logs the disconnect of the old one before the connect of
            // the new one.
            Assert.Equal(new[] { "ConnectEx 127.0.0.1:5005 105", "DisConnectEx 127.0.0.1:5005 105", "ConnectEx 127.0.0.2:5006 105", "DisConnectEx 127.0.0.2:5006 105" }, Calls());
        }

        [Fact]
        public void DisConnectTcp_after_a_failed_connect_calls_nothing()
        {
            // Port "0" makes ConnectTcp fail with a parameter error. DisConnectTcp still returns
            // Success, and only one native call is logged in all.
            Card.CardParameter p = Tcp("127.0.0.1", "0");
            short result = card.ConnectTcp(ref p, 0);
            Assert.Equal("參數錯誤", card.GetErrMessage(result));
            Assert.Equal(Success, card.DisConnectTcp(ref p, 0));
            Assert.Single(Calls());
        }

        [Fact]
        public void OpenCom_and_CloseCom_keep_the_open_flag()
        {
            Card.CardParameter p = Com("1");
            Assert.Equal(Success, card.OpenCom(ref p, 0));
            Assert.True(card.ComIsOpen);
            // A second OpenCom while the port is open returns Success but logs no second OpenComm.
            Assert.Equal(Success, card.OpenCom(ref p, 0));
            Assert.Equal(Success, card.CloseCom(ref p, 0));
            Assert.False(card.ComIsOpen);
            Assert.Equal(new[] { "OpenComm 1 105", "CloseComm 1 105" }, Calls());
        }

        [Fact]
        public void Dispose_twice_closes_the_open_link_once()
        {
            Card.CardParameter p = Com("1");
            card.OpenCom(ref p, 0);
            card.Dispose();
            // Dispose closes the open port without a CloseCom call. The second Dispose logs
            // nothing more.
            card.Dispose();
            Assert.Equal(new[] { "OpenComm 1 105", "CloseComm 1 105" }, Calls());
        }
    }
}

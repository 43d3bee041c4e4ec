/*
 * Drives an AxSBXPCStandIn built over an SBXPCStandIn and checks the results on the Terminal
 * behind it. One test connects, reads the clock and walks the user list to its end. The other
 * resets the clock and sets a property through the wrapper.
 */
using AxSBXPCLib;
using SBXPCStandIn;
using Xunit;

namespace CSharpParts.Tests
{
    // The AxSBXPC wrapper over the SBXPC stand-in (stubs/SBXPC), as on Mono without COM.
    public class AxSBXPCTests
    {
        [Fact]
        public void Reads_the_clock_and_the_users_through_the_wrapper()
        {
            Terminal terminal = new Terminal();
            terminal.Users.Add(new TerminalUser { EnrollNumber = 7, Privilege = 1 });
            using (AxSBXPC ax = new AxSBXPCStandIn(new SBXPCStandIn.SBXPCStandIn(terminal)))
            {
                string ip = "127.0.0.1";
                Assert.True(ax.ConnectTcpip(1, ref ip, 5005, 0));
                int y = 0, mo = 0, d = 0, h = 0, mi = 0, s = 0, dow = 0;
                Assert.True(ax.GetDeviceTime(1, ref y, ref mo, ref d, ref h, ref mi, ref s, ref dow));
                // Only the year is compared, because the clock keeps running between the two reads
                // and ClockOffset starts at zero.
                Assert.Equal(System.DateTime.Now.Year, y);
                int enroll = 0, emachine = 0, backup = 0, privilege = 0, enable = 0;
                Assert.True(ax.ReadAllUserID(1));
                Assert.True(ax.GetAllUserID(1, ref enroll, ref emachine, ref backup, ref privilege, ref enable));
                Assert.Equal(7, enroll);
                // Only one user was added, so the second call finds the queue empty and returns
                // false.
                Assert.False(ax.GetAllUserID(1, ref enroll, ref emachine, ref backup, ref privilege, ref enable));
            }
        }

        [Fact]
        public void Wrapper_calls_and_properties_reach_the_control()
        {
            // A nonzero offset makes the reset visible. SetDeviceTime clears it only over an open
            // link, so the connect must come before it.
            Terminal terminal = new Terminal { ClockOffset = System.TimeSpan.FromHours(-2) };
            SBXPCStandIn.SBXPCStandIn control = new SBXPCStandIn.SBXPCStandIn(terminal);
            using (AxSBXPC ax = new AxSBXPCStandIn(control))
            {
                string ip = "127.0.0.1";
                ax.ConnectTcpip(1, ref ip, 5005, 0);
                Assert.True(ax.SetDeviceTime(1));
                Assert.Equal(System.TimeSpan.Zero, terminal.ClockOffset);
                // Reading the value back from the control shows that the wrapper's property setter
                // reaches it.
                ax.CommPort = 3;
                Assert.Equal(3, control.CommPort);
            }
        }
    }
}

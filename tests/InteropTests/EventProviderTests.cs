using CamGuardStubs;
using GVSINGLEPLAYERLib;
using Xunit;

namespace InteropTests
{
    // The event provider over the player stand-in as the control's connection-point container,
    // as the runtime would build it when host code subscribes to GVSinglePlayerClass's events.
    public class EventProviderTests
    {
        readonly _DGVSinglePlayer player = (_DGVSinglePlayer)new PlayerStandIn().GetTransparentProxy();

        readonly _DGVSinglePlayerEvents_EventProvider provider;

        public EventProviderTests()
        {
            // With all three values set, Login() calls LoginOK on every advised sink; an empty one
            // makes it call LoginFail(-1).
            player.IPAddress = "127.0.0.1";
            player.UserID = "wache";
            player.Password = "geheim";
            provider = new _DGVSinglePlayerEvents_EventProvider(player);
        }

        [Fact]
        public void AHandlerAddedThroughTheProviderRunsUntilItIsRemoved()
        {
            int calls = 0;
            _DGVSinglePlayerEvents_LoginOKEventHandler handler = () => calls++;

            provider.LoginOK += handler;
            player.Login();
            provider.LoginOK -= handler;
            // The count stays 1 only if removal unadvised the sink; a sink still advised would
            // make it 2.
            player.Login();

            Assert.Equal(1, calls);
        }

        [Fact]
        public void RemovingOneHandlerLeavesTheOtherAdvised()
        {
            int first = 0, second = 0;
            _DGVSinglePlayerEvents_LoginOKEventHandler secondHandler = () => second++;
            provider.LoginOK += () => first++;
            provider.LoginOK += secondHandler;

            provider.LoginOK -= secondHandler;
            player.Login();

            Assert.Equal(1, first);
            Assert.Equal(0, second);
        }

        [Fact]
        public void DisposeUnadvisesEverySink()
        {
            int calls = 0;
            provider.LoginOK += () => calls++;
            provider.LoginFail += status => calls++;

            provider.Dispose();
            player.Login();
            // The empty password makes this Login() call LoginFail, so both handlers are checked
            // after Dispose.
            player.Password = "";
            player.Login();

            Assert.Equal(0, calls);
        }
    }
}

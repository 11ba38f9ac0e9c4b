/*
 * Checks that the multicaster, which receives the control's event callbacks, turns each one into
 * the matching .NET event on the wrapper, with the wrapper as sender and each callback argument
 * reaching the event args unchanged.
 */
using System;
using AxGVSINGLEPLAYERLib;
using Xunit;

namespace InteropTests
{
    public class AxGVSinglePlayerEventTests
    {
        [Fact]
        public void CallbackWithDataReachesItsEventWithTheControlAsSenderAndTheSameValues()
        {
            var player = new AxGVSinglePlayer();
            var multicaster = new AxGVSinglePlayerEventMulticaster(player);
            object sender = null;
            _DGVSinglePlayerEvents_SearchEvent args = null;
            player.SearchEvent += (s, e) => { sender = s; args = e; };

            // The test calls the multicaster directly, so no connection point takes part. The
            // three times differ, so a swapped field fails an assertion.
            multicaster.Search(true, "2026-12-01 08:00", "2026-12-01 09:00", "2026-12-01 08:30");

            Assert.Same(player, sender);
            Assert.True(args.bOK);
            Assert.Equal("2026-12-01 08:00", args.lpStartTime);
            Assert.Equal("2026-12-01 09:00", args.lpEndTime);
            Assert.Equal("2026-12-01 08:30", args.lpNowTime);
        }

        [Fact]
        public void CallbackWithoutDataReachesItsEvent()
        {
            var player = new AxGVSinglePlayer();
            var multicaster = new AxGVSinglePlayerEventMulticaster(player);
            object sender = null;
            EventArgs args = null;
            player.LoginOK += (s, e) => { sender = s; args = e; };

            // LoginOK carries no data, so only a non-null args object is checked.
            multicaster.LoginOK();

            Assert.Same(player, sender);
            Assert.NotNull(args);
        }
    }
}

using System;
using System.Windows.Forms;
using AxFDACCESSLib;
using AxFDPLANERLib;
using Xunit;

namespace Quavevo.CSharp.Tests
{
    public class AxWrapperTests
    {
        // The planner's multicaster raises MoveTermin on its control and hands the handler's bOk back to the caller.
        [Fact]
        public void PlanerMulticasterForwardsMoveTermin()
        {
            var planer = new AxFdPlaner();
            object sender = null;
            _DFdPlanerEvents_MoveTerminEvent seen = null;
            planer.MoveTermin += (s, e) => { sender = s; seen = e; e.bOk = 1; };
            int bOk = 0;
            new AxFdPlanerEventMulticaster(planer).MoveTermin(2, 7, new DateTime(2020, 1, 1), new DateTime(2020, 1, 2), 3, ref bOk);
            Assert.Same(planer, sender);
            Assert.Equal(7, seen.nId);
            Assert.Equal(3, seen.nBereich);
            Assert.Equal(1, bOk);
        }

        // Without a live OCX every member refuses instead of failing with a null reference.
        [Fact]
        public void AccessMemberWithoutOcxThrows()
        {
            var access = new AxFdAccess();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => access.GetPageCount());
        }
    }
}

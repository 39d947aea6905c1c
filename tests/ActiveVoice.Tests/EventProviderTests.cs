/*
 * Checks how adds and removes on AttribChanged map to sinks on the speech control, counting calls
 * through two handlers. xUnit builds a fresh instance per test, so the counters start at zero and
 * no sinks are attached.
 */
using ACTIVEVOICEPROJECTLib;
using Stubs.ActiveVoice;
using Xunit;

namespace ActiveVoice.Tests
{
    /// <summary>
    /// _DirectSSEvents_EventProvider and its sinks, with the speech control as the container.
    /// Changing Speed makes the control raise AttribChanged.
    /// </summary>
    public class EventProviderTests
    {
        private readonly SpeechControl control = new SpeechControl();

        private readonly _DirectSSEvents_EventProvider provider;

        private readonly _DirectSSEvents_Event events;

        private int first;

        private int second;

        public EventProviderTests()
        {
            provider = new _DirectSSEvents_EventProvider(control);
            // Same object as provider, seen through its event interface.
            events = provider;
        }

        private void First(int attribute)
        {
            first++;
        }

        private void Second(int attribute)
        {
            second++;
        }

        [Fact]
        public void EachAddAdvisesASinkAndRemoveDetachesTheFirstMatchOnly()
        {
            events.AttribChanged += First;
            events.AttribChanged += Second;
            events.AttribChanged += First;
            control.Speed = 100;
            // First was added twice, so one change counts it twice.
            Assert.Equal(new[] { 2, 1 }, new[] { first, second });

            events.AttribChanged -= First;
            control.Speed = 101;
            // One First sink remains: first goes from 2 to 3, and second from 1 to 2.
            Assert.Equal(new[] { 3, 2 }, new[] { first, second });
        }

        [Fact]
        public void RemovingTheLastResetsAndDisposeUnadvisesAll()
        {
            // Removing with nothing advised must not throw.
            events.AttribChanged -= First;
            events.AttribChanged += First;
            events.AttribChanged -= First;
            control.Speed = 100;
            // Adding and then removing First left no sink.
            Assert.Equal(0, first);

            events.AttribChanged += First;
            events.AttribChanged += Second;
            control.Speed = 101;
            Assert.Equal(new[] { 1, 1 }, new[] { first, second });

            provider.Dispose();
            // Removing after Dispose must not throw.
            events.AttribChanged -= Second;
            control.Speed = 102;
            // Counts stay at 1, so Dispose detached both sinks.
            Assert.Equal(new[] { 1, 1 }, new[] { first, second });
        }
    }
}

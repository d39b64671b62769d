/*
 * Tests the event provider against a fake engine that is its own connection point: handlers are
 * added through _DFAEngineEvents_Event, callbacks are raised by calling the advised sinks directly
 * through Send, and the checks cover which handlers ran and which cookies were unadvised.
 */
namespace FAENGINELib6.Tests
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices.ComTypes;
    using Xunit;

    public class EventProviderTests
    {
        /// <summary>
        /// An engine with one connection point, for IDfaEngineEvents alone, that keeps the advised
        /// sinks by cookie.
        /// </summary>
        private sealed class Engine : IConnectionPointContainer, IConnectionPoint
        {
            public readonly Dictionary<int, IDfaEngineEvents> Sinks = new Dictionary<int, IDfaEngineEvents>();
            public readonly List<int> Unadvised = new List<int>();
            /// <summary>
            /// Advise pre-increments this counter, so the first sink gets cookie 42; the second
            /// test relies on that number.
            /// </summary>
            private int nextCookie = 41;

            public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
            {
                ppCP = riid == typeof(IDfaEngineEvents).GUID ? this : null;
            }

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                pdwCookie = ++nextCookie;
                Sinks.Add(pdwCookie, (IDfaEngineEvents)pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                Unadvised.Add(dwCookie);
                Sinks.Remove(dwCookie);
            }

            public void Send(Action<IDfaEngineEvents> raise)
            {
                // Send loops over a copy of the sinks, so a handler that adds or removes a handler
                // during the callback does not break the loop.
                foreach (IDfaEngineEvents sink in new List<IDfaEngineEvents>(Sinks.Values))
                {
                    raise(sink);
                }
            }

            public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        [Fact]
        public void AddedHandlerReceivesWhatTheEngineSendsAndUnsetEventsAreDropped()
        {
            Engine engine = new Engine();
            _DFAEngineEvents_Event events = new _DFAEngineEvents_EventProvider(engine);
            List<string> received = new List<string>();
            // One handler means one sink, and its ErrorOccured and ValueChanged delegates stay
            // null. The second and third sends therefore reach the sink and are dropped there, and
            // the bool prints as True.
            events.ValueStateChanged += (tag, value, state) => received.Add(tag + "=" + value + ":" + state);

            engine.Send(sink => sink.ValueStateChanged("U01.F01.T01", 100, true));
            engine.Send(sink => sink.ErrorOccured(5, "no answer"));
            engine.Send(sink => sink.ValueChanged("U01.F01.T02", 200));

            Assert.Equal(new[] { "U01.F01.T01=100:True" }, received);
        }

        [Fact]
        public void RemovingHandlerUnadvisesItsOwnSink()
        {
            Engine engine = new Engine();
            _DFAEngineEvents_Event events = new _DFAEngineEvents_EventProvider(engine);
            List<string> received = new List<string>();
            DfaEngineValueChangedHandler first = (tag, value) => received.Add("first " + tag);
            DfaEngineValueChangedHandler second = (tag, value) => received.Add("second " + tag);
            // These three adds make three sinks: cookie 42 holds first, 43 holds second, and 44
            // holds the StateChanged handler, whose ValueChanged delegate is null.
            events.ValueChanged += first;
            events.ValueChanged += second;
            events.StateChanged += (unit, state) => received.Add("state " + unit);

            events.ValueChanged -= first;
            engine.Send(sink => sink.ValueChanged("U01.F01.T01", 1));

            // Removing first finds the sink whose ValueChanged delegate equals it, so only cookie
            // 42 is unadvised. The send then reaches sinks 43 and 44, and only 43 has a
            // ValueChanged handler.
            Assert.Equal(new[] { 42 }, engine.Unadvised);
            Assert.Equal(new[] { "second U01.F01.T01" }, received);
        }
    }
}

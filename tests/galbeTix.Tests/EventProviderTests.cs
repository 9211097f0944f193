/*
 * Checks the event provider that connects __dalnorenBrowser_Event handlers to a BrowserControl.
 * Handlers added through the provider must all run, in order of addition, on one raised event,
 * each seeing edits the previous handler made to the ref arguments. Removal must drop only the
 * given handler, and Dispose must detach all of them. RaiseViewerError triggers the event by
 * opening a path that does not exist.
 */
using System.Collections.Generic;
using galbeTix;
using ViewerStandIn;
using Xunit;

namespace galbeTix.Tests
{
    public class EventProviderTests
    {
        private readonly BrowserControl control = new BrowserControl();
        private readonly List<string> calls = new List<string>();

        private void RaiseViewerError()
        {
            string url = "/no/such/page.html";
            ((dalnorenBrowser)control).OpenURL(ref url);
        }

        private __dalnorenBrowser_ViewerErrorEventHandler Handler(string name)
        {
            // Each call builds a new delegate, so removing one made by a separate call removes
            // nothing.
            return (ref int errNo, ref string errDesc) => calls.Add(name + ": " + errDesc);
        }

        [Fact]
        public void EventsReachTheHandlersAddedThroughTheProvider()
        {
            __dalnorenBrowser_Event events = new __dalnorenBrowser_EventProvider(control);
            events.ViewerError += Handler("first");
            // Editing errDesc here shows that ref arguments pass from handler to handler: the
            // third handler sees the edited text.
            events.ViewerError += (ref int errNo, ref string errDesc) => { calls.Add("second: " + errDesc); errDesc = "edited"; };
            events.ViewerError += Handler("third");
            RaiseViewerError();
            Assert.Equal(3, calls.Count);
            Assert.StartsWith("first: Cannot open /no/such/page.html", calls[0]);
            Assert.Equal("third: edited", calls[2]);
        }

        [Fact]
        public void RemovingOneOfTwoHandlersKeepsTheOther()
        {
            __dalnorenBrowser_Event events = new __dalnorenBrowser_EventProvider(control);
            __dalnorenBrowser_ViewerErrorEventHandler first = Handler("first"), second = Handler("second");
            // Removing before any add, removing a handler never added, and removing from an event
            // with no handlers must all be harmless.
            events.ViewerError -= first;
            events.ViewerError += first;
            events.ViewerError += second;
            events.ViewerError -= first;
            events.ViewerError -= Handler("never added");
            events.HTMLClick -= delegate { };
            RaiseViewerError();
            Assert.Equal(new[] { "second" }, calls.ConvertAll(c => c.Split(':')[0]));
        }

        [Fact]
        public void DisposeUnadvisesEverySink()
        {
            __dalnorenBrowser_EventProvider provider = new __dalnorenBrowser_EventProvider(control);
            ((__dalnorenBrowser_Event)provider).ViewerError += Handler("first");
            ((__dalnorenBrowser_Event)provider).Focus += () => calls.Add("focus");
            // After Dispose, no handler of either event is called.
            provider.Dispose();
            RaiseViewerError();
            Assert.Empty(calls);
        }
    }
}

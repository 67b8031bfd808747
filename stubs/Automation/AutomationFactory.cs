// Stand-in for the browser-plugin runtime's System.Runtime.InteropServices.Automation.AutomationFactory
// (COM automation for out-of-browser, elevated-trust clients). Here the client always runs as a
// desktop application, so automation is available; CreateObject hands on to
// Microsoft.VisualBasic.Interaction.CreateObject, which makes the class whose ProgId fits.
using System;
using System.Threading;

namespace System.Runtime.InteropServices.Automation
{
    public static class AutomationFactory
    {
        // Set only inside a scope opened by MakeUnavailable(); flows with the calling
        // code (including awaits) and nowhere else.
        private static readonly AsyncLocal<bool> unavailable = new AsyncLocal<bool>();

        public static bool IsAvailable
        {
            get { return !unavailable.Value; }
        }

        public static object CreateObject(string progID)
        {
            if (progID == null)
                throw new ArgumentNullException("progID");
            if (!IsAvailable)
                throw new NotSupportedException("COM automation is not available.");
            return Microsoft.VisualBasic.Interaction.CreateObject(progID, "");
        }

        // For tests: automation is unavailable to the calling code until the result is disposed,
        // as for a client running inside a browser.
        public static IDisposable MakeUnavailable()
        {
            bool previous = unavailable.Value;
            unavailable.Value = true;
            return new Scope(previous);
        }

        private sealed class Scope : IDisposable
        {
            private readonly bool previous;
            private bool disposed;

            public Scope(bool previous)
            {
                this.previous = previous;
            }

            public void Dispose()
            {
                if (disposed) return;
                disposed = true;
                unavailable.Value = previous;
            }
        }
    }
}

// Stand-in for the ActiveX control's side of its events: there is no COM here, so this managed
// IConnectionPointContainer plays the control. Its one connection point, for _DORADCEvents, keeps
// the advised sinks under their cookies and fires each event into every sink.
namespace SolmeRo.Stubs
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices.ComTypes;

    public sealed class ControlConnectionPoints : IConnectionPointContainer, IConnectionPoint
    {
        /// <summary>
        /// Built from the same expression Init passes to FindConnectionPoint, so the provider's
        /// lookup matches.
        /// </summary>
        public static readonly Guid EventsIid = typeof(_DORADCEvents).GUID;

        /// <summary>
        /// Keyed by cookie and sorted, so sinks fire in the order they were advised. Tests read it
        /// to count live connections.
        /// </summary>
        public readonly SortedDictionary<int, _DORADCEvents> Sinks = new SortedDictionary<int, _DORADCEvents>();
        /// <summary>
        /// Starts at 0, so the first cookie handed out is 1 and each later one is one higher.
        /// </summary>
        private int lastCookie;

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // Any other interface id throws, which leaves the provider's fields unset so that a
            // later add tries again.
            if (riid != EventsIid)
                throw new ArgumentException("no connection point for " + riid);
            // One object serves as both container and connection point.
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            // The cast throws for a sink that does not implement _DORADCEvents. Fresh cookies mean
            // Add never meets a duplicate key.
            Sinks.Add(pdwCookie, (_DORADCEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            // An unknown or already removed cookie throws, so unadvising the same cookie twice
            // fails.
            if (!Sinks.Remove(dwCookie))
                throw new ArgumentException("not advised: " + dwCookie);
        }

        public void FireValidate(ref short action, ref short save)
        {
            // Firing a copy lets a handler add or remove sinks without breaking the enumeration.
            // Every sink gets the same ref variables, so a later sink sees what an earlier one
            // wrote.
            foreach (_DORADCEvents sink in new List<_DORADCEvents>(Sinks.Values))
                sink.Validate(ref action, ref save);
        }

        public void FireError(ref short dataErr, ref short response)
        {
            foreach (_DORADCEvents sink in new List<_DORADCEvents>(Sinks.Values))
                sink.Error(ref dataErr, ref response);
        }

        public void FireReposition() => Each(s => s.Reposition());
        public void FireMouseDown(short button, short shift, int x, int y) => Each(s => s.MouseDown(button, shift, x, y));
        public void FireMouseMove(short button, short shift, int x, int y) => Each(s => s.MouseMove(button, shift, x, y));
        public void FireMouseUp(short button, short shift, int x, int y) => Each(s => s.MouseUp(button, shift, x, y));

        /// <summary>
        /// Shared by the four events that have no ref parameters.
        /// </summary>
        private void Each(Action<_DORADCEvents> fire)
        {
            foreach (_DORADCEvents sink in new List<_DORADCEvents>(Sinks.Values))
                fire(sink);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotSupportedException();
        public void GetConnectionInterface(out Guid pIID) => pIID = EventsIid;
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => ppCPC = this;
        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotSupportedException();
    }
}

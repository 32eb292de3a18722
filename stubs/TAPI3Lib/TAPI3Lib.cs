// Stands in for the TAPI3 telephony interop (tapi3.dll) and the telephone system behind it. Each folder under
// PELVETOR_TAPI_DIR (default: temp/pelvetor-tapi) is a line, named as the folder (the extension, e.g. "21").
// A call arrives on a line registered for call notifications when a text file *.call is put into its folder:
// line 1 the caller's number, line 2 the caller's name, line 3 the called number; the file is taken away and
// Event raises TE_CALLNOTIFICATION. A call made on a line (CreateCall, Connect) writes the dialled number into
// a file dialled-<time>.dial in its folder and is listed by EnumerateCalls until Disconnect.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;

namespace TAPI3Lib
{
    public enum TAPI_EVENT
    {
        TE_TAPIOBJECT = 0x1,
        TE_ADDRESS = 0x2,
        TE_CALLNOTIFICATION = 0x4,
        TE_CALLSTATE = 0x8,
    }

    public enum CALL_NOTIFICATION_EVENT
    {
        CNE_OWNER = 0,
        CNE_MONITOR = 1,
    }

    public enum CALLINFO_STRING
    {
        CIS_CALLERIDNAME = 0,
        CIS_CALLERIDNUMBER,
        CIS_CALLEDIDNAME,
        CIS_CALLEDIDNUMBER,
        CIS_CONNECTEDIDNAME,
        CIS_CONNECTEDIDNUMBER,
        CIS_REDIRECTIONIDNAME,
        CIS_REDIRECTIONIDNUMBER,
        CIS_REDIRECTINGIDNAME,
        CIS_REDIRECTINGIDNUMBER,
        CIS_CALLEDPARTYFRIENDLYNAME,
        CIS_COMMENT,
        CIS_DISPLAYABLEADDRESS,
        CIS_CALLINGPARTYID,
    }

    public enum DISCONNECT_CODE
    {
        DC_NORMAL = 0,
        DC_NOANSWER,
        DC_REJECTED,
    }

    public interface ITCallInfo
    {
        string get_CallInfoString(CALLINFO_STRING CallInfoString);
        void ReleaseUserUserInfo();
    }

    public interface ITBasicCallControl
    {
        void Connect(bool fSync);
        void Disconnect(DISCONNECT_CODE code);
    }

    public interface IEnumCall
    {
        void Next(uint celt, out ITCallInfo ppElements, ref uint pceltFetched);
    }

    public interface ITAddress
    {
        string AddressName { get; }
        ITBasicCallControl CreateCall(string pDestAddress, int lAddressType, int lMediaTypes);
        IEnumCall EnumerateCalls { get; }
    }

    public interface ITMediaSupport
    {
        int MediaTypes { get; }
    }

    public interface ITCallNotificationEvent
    {
        CALL_NOTIFICATION_EVENT Event { get; }
        ITCallInfo Call { get; }
    }

    public interface ITCollection : IEnumerable
    {
        int Count { get; }
        object this[int Index] { get; }
    }

    public delegate void ITTAPIEventNotification_EventEventHandler(TAPI_EVENT TapiEvent, object pEvent);

    public class TAPI
    {
        private bool initialized;
        private int nextCookie;
        private readonly List<ITAddress> addresses = new List<ITAddress>();
        private readonly Dictionary<Line, CALL_NOTIFICATION_EVENT> registered = new Dictionary<Line, CALL_NOTIFICATION_EVENT>();
        private volatile Thread watcher;

        public event ITTAPIEventNotification_EventEventHandler Event;

        public int EventFilter { get; set; }

        /// <summary>Finds the lines: the folders under PELVETOR_TAPI_DIR.</summary>
        public void Initialize()
        {
            var d = Environment.GetEnvironmentVariable("PELVETOR_TAPI_DIR");
            if (string.IsNullOrEmpty(d)) d = Path.Combine(Path.GetTempPath(), "pelvetor-tapi");
            Directory.CreateDirectory(d);
            addresses.Clear();
            foreach (var f in Directory.GetDirectories(d).OrderBy(f => f, StringComparer.Ordinal))
                addresses.Add(new Line(f));
            initialized = true;
        }

        public void Shutdown()
        {
            initialized = false;
            lock (registered) registered.Clear();
            watcher = null;
        }

        public ITCollection Addresses
        {
            get
            {
                CheckInitialized();
                return new AddressCollection(addresses);
            }
        }

        /// <summary>From now on a call arriving on the line is reported (a monitor sees it as CNE_MONITOR).</summary>
        public int RegisterCallNotifications(ITAddress pAddress, bool fMonitor, bool fOwner, int lMediaTypes, int lCallbackInstance)
        {
            CheckInitialized();
            if (pAddress == null || !addresses.Contains(pAddress))
                throw new ArgumentException("The address is not a line of this TAPI object.", nameof(pAddress));
            lock (registered) registered[(Line)pAddress] = fMonitor ? CALL_NOTIFICATION_EVENT.CNE_MONITOR : CALL_NOTIFICATION_EVENT.CNE_OWNER;
            if (watcher == null)
            {
                watcher = new Thread(Watch) { IsBackground = true, Name = "TAPI" };
                watcher.Start();
            }
            return ++nextCookie;
        }

        // Looks into the registered lines' folders for arriving calls until Shutdown.
        private void Watch()
        {
            var self = Thread.CurrentThread;
            while (watcher == self)
            {
                KeyValuePair<Line, CALL_NOTIFICATION_EVENT>[] lines;
                lock (registered) lines = registered.ToArray();
                // the oldest call of each line: calls arrive one after the other
                foreach (var l in lines)
                {
                    var f = NextCall(l.Key.Folder);
                    if (f == null) continue;
                    string[] s;
                    try { s = File.ReadAllLines(f); File.Delete(f); }
                    catch (IOException) { continue; }
                    if ((EventFilter & (int)TAPI_EVENT.TE_CALLNOTIFICATION) != 0 && watcher == self)
                        Event?.Invoke(TAPI_EVENT.TE_CALLNOTIFICATION, new CallNotification(l.Value, new Call(l.Key, s)));
                }
                Thread.Sleep(200);
            }
        }

        private static string NextCall(string folder)
        {
            try { return Directory.GetFiles(folder, "*.call").OrderBy(f => File.GetLastWriteTimeUtc(f)).ThenBy(f => f, StringComparer.Ordinal).FirstOrDefault(); }
            catch (IOException) { return null; }
        }

        private void CheckInitialized()
        {
            if (!initialized) throw new InvalidOperationException("TAPI is not initialized.");
        }

        private sealed class AddressCollection : ITCollection
        {
            private readonly List<ITAddress> items;
            public AddressCollection(List<ITAddress> items) { this.items = new List<ITAddress>(items); }
            public int Count => items.Count;
            // TAPI collections count from 1.
            public object this[int Index] => items[Index - 1];
            public IEnumerator GetEnumerator() => items.GetEnumerator();
        }

        /// <summary>A line: its folder, and the calls made on it.</summary>
        private sealed class Line : ITAddress, ITMediaSupport
        {
            public readonly string Folder;
            public readonly List<Call> Calls = new List<Call>();
            public Line(string folder) { Folder = folder; }
            public string AddressName => Path.GetFileName(Folder);
            // TAPIMEDIATYPE_AUDIO
            public int MediaTypes => 8;
            public ITBasicCallControl CreateCall(string pDestAddress, int lAddressType, int lMediaTypes) =>
                new Call(this, new[] { "", "", pDestAddress });
            public IEnumCall EnumerateCalls { get { lock (Calls) return new CallEnum(Calls.ToArray()); } }
        }

        /// <summary>A call: caller's number, caller's name, called number.</summary>
        private sealed class Call : ITCallInfo, ITBasicCallControl
        {
            private readonly Line line;
            private readonly string[] info;
            public Call(Line line, string[] info) { this.line = line; this.info = info; }

            public string get_CallInfoString(CALLINFO_STRING CallInfoString)
            {
                int i = CallInfoString == CALLINFO_STRING.CIS_CALLERIDNUMBER ? 0 : CallInfoString == CALLINFO_STRING.CIS_CALLERIDNAME ? 1
                    : CallInfoString == CALLINFO_STRING.CIS_CALLEDIDNUMBER ? 2 : -1;
                return i >= 0 && i < info.Length ? info[i].Trim() : "";
            }

            public void ReleaseUserUserInfo() { }

            // The telephone system places the call: the number dialled appears in the line's folder.
            public void Connect(bool fSync)
            {
                File.WriteAllText(Path.Combine(line.Folder, "dialled-" + DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + ".dial"), info[2] + Environment.NewLine);
                lock (line.Calls) line.Calls.Add(this);
            }

            public void Disconnect(DISCONNECT_CODE code) { lock (line.Calls) line.Calls.Remove(this); }
        }

        private sealed class CallEnum : IEnumCall
        {
            private readonly Call[] calls;
            private int next;
            public CallEnum(Call[] calls) { this.calls = calls; }

            public void Next(uint celt, out ITCallInfo ppElements, ref uint pceltFetched)
            {
                ppElements = next < calls.Length && celt > 0 ? calls[next++] : null;
                pceltFetched = ppElements == null ? 0u : 1u;
            }
        }

        private sealed class CallNotification : ITCallNotificationEvent
        {
            public CallNotification(CALL_NOTIFICATION_EVENT e, ITCallInfo call) { Event = e; Call = call; }
            public CALL_NOTIFICATION_EVENT Event { get; }
            public ITCallInfo Call { get; }
        }
    }

    public class TAPIClass : TAPI
    {
    }
}

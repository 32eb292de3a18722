// Stands in for the TAPI3 telephony interop (tapi3.dll) as on a machine with no telephone line:
// Initialize and Shutdown work, the address list is empty, so no call can be made or reported.
using System;
using System.Collections;
using System.Collections.Generic;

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

        // Raised for call notifications on a line; with no line it never fires.
#pragma warning disable CS0067
        public event ITTAPIEventNotification_EventEventHandler Event;
#pragma warning restore CS0067

        public int EventFilter { get; set; }

        public void Initialize()
        {
            initialized = true;
        }

        public void Shutdown()
        {
            initialized = false;
        }

        /// <summary>The telephony lines of this machine: none.</summary>
        public ITCollection Addresses
        {
            get
            {
                CheckInitialized();
                return new AddressCollection(addresses);
            }
        }

        public int RegisterCallNotifications(ITAddress pAddress, bool fMonitor, bool fOwner, int lMediaTypes, int lCallbackInstance)
        {
            CheckInitialized();
            if (pAddress == null || !addresses.Contains(pAddress))
                throw new ArgumentException("The address is not a line of this TAPI object.", nameof(pAddress));
            return ++nextCookie;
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
    }

    public class TAPIClass : TAPI
    {
    }
}

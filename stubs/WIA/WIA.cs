// Stands in for Windows Image Acquisition (the WIA automation objects "WIA.DeviceManager" and
// "WIA.CommonDialog" that Pribeza.Devices.WIA creates with CreateObject). It holds only the
// members Pribeza calls. This machine has no scanner or camera, so the device manager lists no
// devices and the dialogs answer as WIA does when no device is available.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace WIA
{
    [ProgId("WIA.DeviceManager")]
    public class DeviceManager
    {
        public DeviceInfos DeviceInfos { get; } = new DeviceInfos();
    }

    /// <summary>The devices WIA knows of; none are connected here.</summary>
    public class DeviceInfos : IEnumerable
    {
        private readonly List<object> items = new List<object>();
        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    [ProgId("WIA.CommonDialog")]
    public class CommonDialog
    {
        // WIA_S_NO_DEVICE_AVAILABLE: what WIA reports when there is no device to choose from.
        private const int NoDeviceAvailable = unchecked((int)0x80210015);

        public object ShowSelectDevice(int DeviceType = 0, bool AlwaysSelectDevice = false, bool CancelError = false)
        {
            throw new COMException("No WIA device of the selected type is available.", NoDeviceAvailable);
        }

        public object ShowTransfer(object Item, string FormatID = null, bool CancelError = false)
        {
            if (Item == null) throw new ArgumentNullException(nameof(Item));
            throw new COMException("No WIA device is available to transfer from.", NoDeviceAvailable);
        }
    }
}

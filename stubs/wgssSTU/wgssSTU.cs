// Stand-in for wgssSTU, the Wacom STU signature tablet SDK (a COM library with a USB driver),
// which cannot be had here. Without the driver no tablet can be reached, so the list of USB
// tablets is always empty and the program takes its own "no tablet" path (FrmSignForm).
// Only the members FENLEREN.Windows calls.
using System.Collections.Generic;

namespace wgssSTU
{
    /// <summary>A USB signature tablet.</summary>
    public interface IUsbDevice
    {
    }

    /// <summary>The signature tablets attached over USB; none can be found without the tablet driver.</summary>
    public class UsbDevices
    {
        private readonly List<IUsbDevice> devices = new List<IUsbDevice>();

        public int Count => devices.Count;

        public IUsbDevice this[int index] => devices[index];
    }
}

namespace wgssSTU
{
    /// <summary>
    /// The signature-capture window that draws the pen on a tablet. It opens only for a tablet that
    /// UsbDevices found, which never happens here, so it refuses at once.
    /// </summary>
    public class SignForm : System.Windows.Forms.Form
    {
        public SignForm(IUsbDevice usbDevice, bool encrypted)
        {
            throw new System.InvalidOperationException("No hay ninguna tableta de firma conectada.");
        }

        public byte[] getPenData => new byte[0];

        public byte[] GetImageData() => new byte[0];
    }
}

using System;
using System.Runtime.InteropServices;

namespace FusionBrain_WinUSB
{
    public class WinUsbDevice
    {
        public struct devInfo
        {
            public IntPtr deviceHandle;     //From CreateFile
            public IntPtr winUsbHandle;     //From WinUsb_Initialize
            public Byte interruptInPipe;
            public Byte interruptOutPipe;
        }

        public devInfo myDevInfo = new devInfo();

        private const UInt32 GENERIC_READ = 0x80000000;
        private const UInt32 GENERIC_WRITE = 0x40000000;
        private const UInt32 FILE_SHARE_READ = 0x01;
        private const UInt32 FILE_SHARE_WRITE = 0x02;
        private const UInt32 OPEN_EXISTING = 3;
        private const UInt32 FILE_ATTRIBUTE_NORMAL = 0x80;
        private const UInt32 FILE_FLAG_OVERLAPPED = 0x40000000;
        internal static readonly IntPtr INVALID_HANDLE_VALUE = new IntPtr(-1);
        private const Int32 UsbdPipeTypeInterrupt = 3;

        [StructLayout(LayoutKind.Sequential)]
        private struct USB_INTERFACE_DESCRIPTOR
        {
            public Byte bLength;
            public Byte bDescriptorType;
            public Byte bInterfaceNumber;
            public Byte bAlternateSetting;
            public Byte bNumEndpoints;
            public Byte bInterfaceClass;
            public Byte bInterfaceSubClass;
            public Byte bInterfaceProtocol;
            public Byte iInterface;
        }

        [StructLayout(LayoutKind.Sequential)]
        private struct WINUSB_PIPE_INFORMATION
        {
            public Int32 PipeType;
            public Byte PipeId;
            public UInt16 MaximumPacketSize;
            public Byte Interval;
        }

        [DllImport("kernel32.dll", EntryPoint = "CreateFileA", SetLastError = true)]
        private static extern IntPtr CreateFile(String lpFileName, UInt32 dwDesiredAccess, UInt32 dwShareMode, IntPtr lpSecurityAttributes, UInt32 dwCreationDisposition, UInt32 dwFlagsAndAttributes, IntPtr hTemplateFile);

        [DllImport("kernel32.dll", SetLastError = true)]
        private static extern Boolean CloseHandle(IntPtr hObject);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_Initialize(IntPtr DeviceHandle, ref IntPtr InterfaceHandle);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_Free(IntPtr InterfaceHandle);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_QueryInterfaceSettings(IntPtr InterfaceHandle, Byte AlternateInterfaceNumber, ref USB_INTERFACE_DESCRIPTOR UsbAltInterfaceDescriptor);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_QueryPipe(IntPtr InterfaceHandle, Byte AlternateInterfaceNumber, Byte PipeIndex, ref WINUSB_PIPE_INFORMATION PipeInformation);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_WritePipe(IntPtr InterfaceHandle, Byte PipeID, Byte[] Buffer, UInt32 BufferLength, ref UInt32 LengthTransferred, IntPtr Overlapped);

        [DllImport("winusb.dll", SetLastError = true)]
        private static extern Boolean WinUsb_ReadPipe(IntPtr InterfaceHandle, Byte PipeID, Byte[] Buffer, UInt32 BufferLength, ref UInt32 LengthTransferred, IntPtr Overlapped);

        /// <summary>
        /// Opens the device path; true when it opened.
        /// </summary>
        public Boolean GetDeviceHandle(String devicePathName)
        {
            myDevInfo.deviceHandle = CreateFile(devicePathName, GENERIC_WRITE | GENERIC_READ, FILE_SHARE_READ | FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL | FILE_FLAG_OVERLAPPED, IntPtr.Zero);
            if (myDevInfo.deviceHandle == INVALID_HANDLE_VALUE)
            {
                myDevInfo.deviceHandle = IntPtr.Zero;
                return false;
            }
            return true;
        }

        /// <summary>
        /// Starts WinUSB on the open handle and keeps the interrupt pipes of its interface.
        /// </summary>
        public Boolean InitializeDevice()
        {
            if (!WinUsb_Initialize(myDevInfo.deviceHandle, ref myDevInfo.winUsbHandle)) { return false; }

            USB_INTERFACE_DESCRIPTOR ifaceDescriptor = new USB_INTERFACE_DESCRIPTOR();
            if (!WinUsb_QueryInterfaceSettings(myDevInfo.winUsbHandle, 0, ref ifaceDescriptor)) { return false; }

            for (Byte i = 0; i < ifaceDescriptor.bNumEndpoints; i++)
            {
                WINUSB_PIPE_INFORMATION pipeInfo = new WINUSB_PIPE_INFORMATION();
                if (WinUsb_QueryPipe(myDevInfo.winUsbHandle, 0, i, ref pipeInfo) && pipeInfo.PipeType == UsbdPipeTypeInterrupt)
                {//Bit 7 of the endpoint address tells IN from OUT
                    if ((pipeInfo.PipeId & 0x80) == 0x80)
                    {
                        myDevInfo.interruptInPipe = pipeInfo.PipeId;
                    }
                    else
                    {
                        myDevInfo.interruptOutPipe = pipeInfo.PipeId;
                    }
                }
            }
            return true;
        }

        public Boolean SendViaInterruptTransfer(ref Byte[] buffer, UInt32 bytesToWrite)
        {
            UInt32 bytesWritten = 0;
            return WinUsb_WritePipe(myDevInfo.winUsbHandle, myDevInfo.interruptOutPipe, buffer, bytesToWrite, ref bytesWritten, IntPtr.Zero);
        }

        public void ReadViaInterruptTransfer(Byte pipeID, UInt32 bufferLength, ref Byte[] buffer, ref UInt32 lengthTransferred, ref Boolean success)
        {
            success = WinUsb_ReadPipe(myDevInfo.winUsbHandle, pipeID, buffer, bufferLength, ref lengthTransferred, IntPtr.Zero);
        }

        /// <summary>
        /// Frees WinUSB where it was started and closes the file handle.
        /// </summary>
        public void CloseDeviceHandle()
        {
            if (myDevInfo.winUsbHandle != IntPtr.Zero)
            {
                WinUsb_Free(myDevInfo.winUsbHandle);
                myDevInfo.winUsbHandle = IntPtr.Zero;
            }
            if (myDevInfo.deviceHandle != IntPtr.Zero)
            {
                CloseHandle(myDevInfo.deviceHandle);
                myDevInfo.deviceHandle = IntPtr.Zero;
            }
        }
    }
}

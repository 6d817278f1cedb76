using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace FusionBrain_WinUSB
{
    public static class MainUSBClass
    {
        public class FusionUSBDevice
        {
            public int ExternalIndex = -1;                 //External is a Number My Startup Configuration has defined so I knowe which device is which. Starting a 0

            //------------------------------
            public IntPtr deviceNotificationHandle;      //About to be used just for USB Disconnection detection
            public String myDevicePathName;              //Mystring to save device path name
            public Boolean alreadyDetected = false;      //This flag keeps track if the device already been detected or not

            //------------------------------
            public DeviceManagement myDeviceManagement = new DeviceManagement();      //handles device connection/disconnection & sets up message based notifocation
            public WinUsbDevice myWinUsbDevice = new WinUsbDevice();                  //Allows both Initialization (WinUSB), Reading and Writting operations

            public FusionUSBDevice(int fusionIndex)
            {
                ExternalIndex = fusionIndex;
            }

            /// <summary>
            /// Returns false if closing the handle throws, true otherwise.
            /// </summary>
            public bool Internal_Zombie()
            {
                try
                {
                    myWinUsbDevice.CloseDeviceHandle();
                }
                catch (Exception)
                {
                    return false;
                }
                return true;
            }
        }


        private delegate void ReadFromDeviceDelegate(Byte pipeID, UInt32 bufferLength, ref Byte[] buffer, ref UInt32 lengthTransferred, ref Boolean success);

        //There can be a maximimum of 4 Fusion connected at same time
        public static List<FusionUSBDevice> AllUSBDevices = new List<FusionUSBDevice>();//This is a DEVICE List

        /// <summary>
        /// Maps the caller's ExternalIndex to a position in AllUSBDevices; returns -1 when no entry
        /// matches.
        /// </summary>
        public static Int32 AllUSBDevicesIndexSearch(int toFindIndex)
        {
            //Need to related Index with Android Guid Index
            Int32 i = 0;
            while (i < AllUSBDevices.Count)
            {
                if (AllUSBDevices[i].ExternalIndex == toFindIndex)
                {
                    return i;
                }
                i++;
            }
            return -1;
        }

        public static Boolean Zombie()
        {
            try
            {
                // The first handle that throws stops the loop, so the boards after it stay open
                // and false is returned.
                foreach (FusionUSBDevice device in AllUSBDevices)
                {
                    device.myWinUsbDevice.CloseDeviceHandle();
                }
            }
            catch (Exception)
            {
                return false;
            }
            return true;
        }

        public static Boolean SendAndReceiveViaInterruptTransfers(ref Byte[] dataBuffer, Int32 Fusion_Index, Int32 Fusion_Version)
        {//Transfer dataBuffer to the Android Thread is done via Pointer References :)
            bool transferSucceeded;
            try
            {
                UInt32 bytesToWrite = Convert.ToUInt32(dataBuffer.Length);
                // The read length passed in is bytesToWrite, so this starting value only matters
                // if the read does not set lengthTransferred.
                UInt32 lengthTransferred = 64; //Some more Safety Fine Tuning!
                //Find my Device. This is the most important operation
                bool Device1GUID_Found = FindMyDevice(Fusion_Index, Fusion_Version);
                // Looked up after FindMyDevice, which can remove and re-add the entry, so an index
                // taken earlier could point at the wrong slot.
                Int32 myIndex = AllUSBDevicesIndexSearch(Fusion_Index);
                if (Device1GUID_Found)
                {//Basically I try to avoid Locks here... So I use some more passive implementation ... //INTERRUPT TRANSFER
                    transferSucceeded = AllUSBDevices[myIndex].myWinUsbDevice.SendViaInterruptTransfer(ref dataBuffer, bytesToWrite);
                    if (transferSucceeded)
                    {
                        // The reply overwrites dataBuffer in place and reads as many bytes as were
                        // sent; its outcome replaces transferSucceeded through the ref argument.
                        AllUSBDevices[myIndex].myWinUsbDevice.ReadViaInterruptTransfer(AllUSBDevices[myIndex].myWinUsbDevice.myDevInfo.interruptInPipe,
                                                                                        bytesToWrite, ref dataBuffer, ref lengthTransferred, ref transferSucceeded);
                    }
                    else
                    {//Device COULD have been disconnected, so I force a reconnection next time USB Write is requested.
                        // Clearing the flag makes the next FindMyDevice drop this entry and open
                        // the board again from its GUID.
                        AllUSBDevices[myIndex].alreadyDetected = false;
                    }
                    return transferSucceeded;
                }
                else
                {
                    return false;
                }
            }
            catch (Exception)
            {
                return false;
            }//End of Catch
        }

        public static Boolean FindAllDevices(ref List<String> ListOfVersion3, ref List<String> ListOfVersion4)
        {
            for (int Fusion_Version = 3; Fusion_Version <= 4; Fusion_Version++)
            {
                try
                {
                    Boolean LastDeviceFlag = false;
                    int deviceIndex = 0;

                    do
                    {
                        String myDevicePathName = "";
                        // A throwaway instance used only to probe this position; it is never added
                        // to AllUSBDevices.
                        FusionUSBDevice FusionUSBDevice_Instance = new FusionUSBDevice(deviceIndex);
                        Guid myGuid = new Guid();
                        if (Fusion_Version == 3)
                        {
                            myGuid = new Guid(Global_Variables.FusionBrain_GUID_Version3);
                        }
                        else if (Fusion_Version == 4)
                        {
                            myGuid = new Guid(Global_Variables.FusionBrain_GUID_Version4);
                        }

                        bool deviceFound = FusionUSBDevice_Instance.myDeviceManagement.FindDeviceFromGuid(myGuid, deviceIndex, ref myDevicePathName);
                        if (deviceFound == true)
                        {//Instantiate device -OPEN WinUsb Handle
                            Boolean FileHandelSucess = FusionUSBDevice_Instance.myWinUsbDevice.GetDeviceHandle(myDevicePathName);
                            if (FileHandelSucess == true)
                            {//Save device path name
                                FusionUSBDevice_Instance.myDevicePathName = myDevicePathName;

                                if (Fusion_Version == 3)
                                {
                                    ListOfVersion3.Add(myDevicePathName);
                                }
                                else if (Fusion_Version == 4)
                                {
                                    ListOfVersion4.Add(myDevicePathName);
                                }

                                // The handle is only opened to confirm the board responds and is
                                // closed at once, so listing leaves no board open.
                                FusionUSBDevice_Instance.myWinUsbDevice.CloseDeviceHandle();
                            }
                            else
                            {//Not a new Fusion Device, but an old Fusion Device
                                FusionUSBDevice_Instance.myWinUsbDevice.CloseDeviceHandle();
                                // A path that cannot be opened ends the scan for this version, so
                                // boards at higher positions are not listed.
                                LastDeviceFlag = true;
                            }
                        }
                        else
                        {//No Fusion at this Index
                            LastDeviceFlag = true;
                        }
                        deviceIndex++;
                    } while (!LastDeviceFlag);
                }
                catch (Exception)
                {
                    // One failure aborts the whole search, and version 4 is skipped if version 3
                    // threw; paths already added stay in the lists.
                    return false;
                }
            }
            return true;
        }

        public static Boolean FindMyDevice(int Fusion_Index, int Fusion_Version)
        {//Check if WinUsb device has already initialized
            Boolean alreadyDetected = false;
            Boolean FusionFound = false;
            String myDevicePathName = "";

            Int32 myIndex = AllUSBDevicesIndexSearch(Fusion_Index);
            if (myIndex >= 0) { alreadyDetected = AllUSBDevices[myIndex].alreadyDetected; }//If device is not in the list, this is a defeault FALSE case

            try
            {
                if (!alreadyDetected)
                { //This HAPPENS for 1st time usage, or when Android DETACH | RE-ATTACH, to STOP Lock and Cancel IO
                    // The stale entry is closed and removed before a fresh one is added, so each
                    // ExternalIndex appears at most once in AllUSBDevices and its board can open again.
                    if (myIndex >= 0) { AllUSBDevices[myIndex].myWinUsbDevice.CloseDeviceHandle(); AllUSBDevices.RemoveAt(myIndex); }

                    FusionUSBDevice FusionUSBDevice_Instance = new FusionUSBDevice(Fusion_Index);
                    // The entry is added before the GUID check, so an unknown version still leaves
                    // an entry with alreadyDetected false, which is retried on the next call.
                    AllUSBDevices.Add(FusionUSBDevice_Instance);

                    Guid myGuid = new Guid();
                    if (Fusion_Version == 3)
                    {
                        myGuid = new Guid(Global_Variables.FusionBrain_GUID_Version3);
                    }
                    else if (Fusion_Version == 4)
                    {
                        myGuid = new Guid(Global_Variables.FusionBrain_GUID_Version4);
                    }
                    else
                    {
                        return false;
                    }

                    // Fusion_Index doubles as the enumeration position among devices with this
                    // GUID, so index 0 is the first board found of that version.
                    FusionFound = FusionUSBDevice_Instance.myDeviceManagement.FindDeviceFromGuid(myGuid, Fusion_Index, ref myDevicePathName);
                    if (FusionFound == true)
                    {//Instantiate device -OPEN WinUsb Handle
                        Boolean FileHandelSucess = FusionUSBDevice_Instance.myWinUsbDevice.GetDeviceHandle(myDevicePathName);
                        if (FileHandelSucess == true)
                        {
                            alreadyDetected = true;
                            FusionUSBDevice_Instance.myDevicePathName = myDevicePathName;
                        }
                        else
                        {//This is extremly important!!!
                            // Leaving the flag false makes the next send repeat the whole
                            // discovery instead of using a handle that failed to open.
                            alreadyDetected = false;//This is the key, force the next Command (send) to mDevMgmt.FindDeviceFromGuid
                            FusionUSBDevice_Instance.myWinUsbDevice.CloseDeviceHandle();
                        }
                        // Only set when a path was found; otherwise the new entry keeps its
                        // default false.
                        FusionUSBDevice_Instance.alreadyDetected = alreadyDetected;
                    }//Else : No AVAILABLE DEVICES  ?!?

                    if (alreadyDetected)
                    {//Open interface - device need to be detected
                        // Only runs for a handle opened in this call; a device already detected
                        // skips the whole block and reuses its open handle.
                        FusionUSBDevice_Instance.myWinUsbDevice.InitializeDevice();//This Command takes most of the time
                    }
                }
                return alreadyDetected;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}

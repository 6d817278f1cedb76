using System;

namespace FusionBrain_WinUSB
{
    public static class Global_Variables
    {
        //Device interface GUIDs of the boards' WinUSB drivers: each must equal the DeviceInterfaceGUIDs entry of its board's driver .inf file
        public const String FusionBrain_GUID_Version3 = "92aba490-82fc-4354-9a4e-b0261a8b93ac";
        public const String FusionBrain_GUID_Version4 = "dbc0801f-53ae-4c85-9a3e-c564dace589e";
    }
}

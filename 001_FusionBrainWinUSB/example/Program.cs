using System;
using System.Collections.Generic;

namespace FusionBrain_WinUSB.Example
{
    /// <summary>
    /// Lists the attached boards; given "version index byte...", sends those bytes in a 64-byte
    /// packet to that board and prints its reply.
    /// </summary>
    public static class Program
    {
        public static int Main(String[] args)
        {
            List<String> version3 = new List<String>();
            List<String> version4 = new List<String>();
            MainUSBClass.FindAllDevices(ref version3, ref version4);
            Console.WriteLine("Version 3 boards: " + String.Join(", ", version3));
            Console.WriteLine("Version 4 boards: " + String.Join(", ", version4));
            if (args.Length < 2) { return 0; }

            Byte[] packet = new Byte[64];
            for (int i = 2; i < args.Length; i++) { packet[i - 2] = Byte.Parse(args[i]); }
            Boolean exchanged = MainUSBClass.SendAndReceiveViaInterruptTransfers(ref packet, Int32.Parse(args[1]), Int32.Parse(args[0]));
            Console.WriteLine(exchanged ? "Reply: " + String.Join(" ", packet) : "The exchange failed.");
            MainUSBClass.Zombie();
            return exchanged ? 0 : 1;
        }
    }
}

using System;
using System.Collections.Generic;
using System.IO;
using Xunit;

namespace FusionBrain_WinUSB.Tests
{
    /// <summary>
    /// MainUSBClass against boards of the stand-in in stubs/: folders under WINUSB_STUB_DIR.
    /// </summary>
    public class MainUSBClassTests : IDisposable
    {
        private readonly String root = Path.Combine(Path.GetTempPath(), "winusbstub-" + Guid.NewGuid());

        public MainUSBClassTests()
        {
            Environment.SetEnvironmentVariable("WINUSB_STUB_DIR", root);
        }

        public void Dispose()
        {
            MainUSBClass.Zombie();
            MainUSBClass.AllUSBDevices.Clear();
            Directory.Delete(root, true);
        }

        private String Board(String guid, String name, String reply = null)
        {
            String path = Path.Combine(root, guid, name);
            Directory.CreateDirectory(path);
            if (reply != null) { File.WriteAllText(Path.Combine(path, "in"), reply); }
            return path;
        }

        private String Version4Board(String name, String reply = "9 8 7") { return Board(Global_Variables.FusionBrain_GUID_Version4, name, reply); }

        private static Boolean Exchange(Int32 index, Int32 version = 4)
        {
            Byte[] packet = new Byte[64];
            packet[0] = 42;
            return MainUSBClass.SendAndReceiveViaInterruptTransfers(ref packet, index, version);
        }

        [Fact]
        public void FindAllDevicesListsEachVersionInNameOrder()
        {
            String v3 = Board(Global_Variables.FusionBrain_GUID_Version3, "only");
            String second = Version4Board("b"), first = Version4Board("a");
            List<String> version3 = new List<String>(), version4 = new List<String>();

            Assert.True(MainUSBClass.FindAllDevices(ref version3, ref version4));

            Assert.Equal(new[] { v3 }, version3);
            Assert.Equal(new[] { first, second }, version4);
            Assert.Empty(MainUSBClass.AllUSBDevices);
        }

        [Fact]
        public void PacketReachesTheBoardAndTheReplyReplacesIt()
        {
            String board = Version4Board("board0", "9 8\n7");
            Byte[] packet = new Byte[64];
            packet[0] = 1; packet[1] = 255;

            Assert.True(MainUSBClass.SendAndReceiveViaInterruptTransfers(ref packet, 0, 4));

            Assert.StartsWith("1 255 0 0", File.ReadAllText(Path.Combine(board, "out")));
            Assert.Equal(new Byte[] { 9, 8, 7, 0 }, new[] { packet[0], packet[1], packet[2], packet[3] });
        }

        [Fact]
        public void FindMyDeviceOpensOnlyBoardsOfVersion3And4AndReusesAnOpenOne()
        {
            Assert.False(MainUSBClass.FindMyDevice(0, 4));//no board yet
            Version4Board("board0");
            Assert.False(MainUSBClass.FindMyDevice(0, 5));
            Assert.False(Exchange(0, 5));

            Assert.True(MainUSBClass.FindMyDevice(0, 4));
            MainUSBClass.FusionUSBDevice opened = MainUSBClass.AllUSBDevices[MainUSBClass.AllUSBDevicesIndexSearch(0)];
            Assert.True(MainUSBClass.FindMyDevice(0, 4));
            Assert.Same(opened, Assert.Single(MainUSBClass.AllUSBDevices));
        }

        [Fact]
        public void AFailedReadFailsTheExchangeButKeepsTheBoardOpen()
        {
            String board = Version4Board("board0", null);
            Assert.False(Exchange(0));
            Assert.True(File.Exists(Path.Combine(board, "out")));

            File.WriteAllText(Path.Combine(board, "in"), "1");
            Assert.True(Exchange(0));
        }

        [Fact]
        public void AnUnpluggedBoardFailsUntilItIsPluggedInAgain()
        {
            String board = Version4Board("board0");
            Assert.True(Exchange(0));

            String away = Path.Combine(root, "unplugged");
            Directory.Move(board, away);
            Assert.False(Exchange(0));//the write fails
            Assert.False(Exchange(0));//no board to open
            Directory.Move(away, board);

            Assert.True(Exchange(0));//opens only if the stale handle was closed
        }

        private void OpenBoards0And1()
        {
            Version4Board("board0");
            Version4Board("board1");
            Assert.True(Exchange(0));
            Assert.True(Exchange(1));
        }

        [Fact]
        public void ZombieClosesEveryOpenBoard()
        {
            OpenBoards0And1();

            Assert.True(MainUSBClass.Zombie());

            Assert.False(Exchange(0));//a closed handle fails once, then the board is opened again
            Assert.False(Exchange(1));
            Assert.True(Exchange(0));
        }

        [Fact]
        public void InternalZombieClosesOnlyItsBoard()
        {
            OpenBoards0And1();

            Assert.True(MainUSBClass.AllUSBDevices[MainUSBClass.AllUSBDevicesIndexSearch(1)].Internal_Zombie());

            Assert.True(Exchange(0));
            Assert.False(Exchange(1));
        }

        [Fact]
        public void ExampleListsBoardsAndExchangesAPacket()
        {
            String board = Version4Board("board0", "5 6");
            StringWriter output = new StringWriter();
            TextWriter console = Console.Out;
            Console.SetOut(output);
            try
            {
                Assert.Equal(0, FusionBrain_WinUSB.Example.Program.Main(new[] { "4", "0", "7", "8" }));
            }
            finally
            {
                Console.SetOut(console);
            }

            Assert.Contains("Version 4 boards: " + board, output.ToString());
            Assert.Contains("Reply: 5 6 0", output.ToString());
            Assert.StartsWith("7 8 0", File.ReadAllText(Path.Combine(board, "out")));
        }
    }
}

/*
 * Calls the wrapper directly on PD5306P switch 1. It writes bytes to ports 0, 1 and 3 and reads
 * three signals of port 4, whose input is set to 81.
 */
using Pd5000pWrap;
using Xunit;

public class WrapperTests
{
    [Fact]
    public void WritesByPortAndReadsBySignalThroughTheWrapper()
    {
        Screen.SetIn("PD5306P-1", "00 00 00 00 81 00 00 00");
        int hBoard = 0;
        Assert.True(PD5000P.Dio_Open(DEV.ID_PD5306P, 1, false, ref hBoard));
        try {
            Assert.True(PD5000P.Dio_SetIoDir(hBoard, 0xFFFFFFFF, 0));
            PORT[] ports = { PORT.PORT0, PORT.PORT1, PORT.PORT3 };
            uint[] data = { 0x12, 0x34, 0x56 };
            Assert.True(PD5000P._Dio_Out_nByte(hBoard, 3, ref ports, ref data));
            // Ports 2 and 4 to 7 were not written and stay 00.
            Assert.Equal("12 34 00 56 00 00 00 00", Screen.Out("PD5306P-1"));

            SIGNAL[] signals = { SIGNAL.SN40, SIGNAL.SN41, SIGNAL.SN47 };
            uint[] levels = new uint[3];
            Assert.True(PD5000P._Dio_In_nBit(hBoard, 3, ref signals, ref levels));
            // 0x81 has its lowest and highest bits set, which gives 1, 0, 1 for SN40, SN41 and
            // SN47.
            Assert.Equal(new uint[] { 1, 0, 1 }, levels);
        } finally {
            PD5000P.Dio_Close(hBoard);
        }
    }
}

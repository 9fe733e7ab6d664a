using System;
using Pd5000pWrap;

/// <summary>
/// One short example of the Pd5000pWrap library: opens a PD5306P (switch 0), makes ports 0 to 3
/// outputs, writes three of them by port, reads three signals of input port 4 and three input
/// ports, prints what it read and closes the board.
/// </summary>
static class Example
{
    static int Main()
    {
        int hBoard = 0;
        if (!PD5000P.Dio_Open(DEV.ID_PD5306P, 0, false, ref hBoard)) return Failed("Dio_Open");
        int result = Run(hBoard);
        if (!PD5000P.Dio_Close(hBoard)) return Failed("Dio_Close");
        return result;
    }

    static int Run(int hBoard)
    {
        if (!PD5000P.Dio_SetIoDir(hBoard, 0xFFFFFFFF, 0)) return Failed("Dio_SetIoDir");

        PORT[] outPorts = { PORT.PORT0, PORT.PORT1, PORT.PORT3 };
        uint[] outData = { 0x12, 0x34, 0x56 };
        if (!PD5000P._Dio_Out_nByte(hBoard, 3, ref outPorts, ref outData)) return Failed("_Dio_Out_nByte");

        SIGNAL[] signals = { SIGNAL.SN40, SIGNAL.SN41, SIGNAL.SN47 };
        uint[] levels = new uint[3];
        if (!PD5000P._Dio_In_nBit(hBoard, 3, ref signals, ref levels)) return Failed("_Dio_In_nBit");

        PORT[] inPorts = { PORT.PORT4, PORT.PORT5, PORT.PORT7 };
        uint[] bytes = new uint[3];
        if (!PD5000P._Dio_In_nByte(hBoard, 3, ref inPorts, ref bytes)) return Failed("_Dio_In_nByte");

        for (int i = 0; i < 3; i++) Console.WriteLine("{0} = {1}", signals[i], levels[i]);
        for (int i = 0; i < 3; i++) Console.WriteLine("{0} = {1:X2}", inPorts[i], bytes[i]);
        return 0;
    }

    static int Failed(string call)
    {
        Console.WriteLine("{0} failed: error code {1:X}h", call, (int)PD5000P.Dio_GetLastError());
        return 1;
    }
}

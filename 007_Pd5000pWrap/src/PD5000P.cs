/*
 * Declares managed bindings for the native Nv_PiDio.dll digital I/O library. The enums give typed
 * names to board IDs, signal and port numbers, timers, filters and modes, and the PD5000P class
 * exposes each native export as a static extern method. A caller gets an int handle from Dio_Open
 * through its ref parameter and passes that handle to the configuration, I/O, timer and event
 * calls. Dio_Close takes the same handle, while Dio_CloseAll takes none. Most imports return a
 * marshaled bool, and Dio_GetLastError returns an Nmc_Status code. Four unsafe helpers pin managed
 * arrays so the batch n-bit and n-byte calls can take pointers.
 */
using System.Runtime.InteropServices;


namespace Pd5000pWrap {
    #region (1) 定数の定義

    public enum CONST {
        /// <summary>
        /// Sizes the static callback array in PD5000P, giving it 16 slots.
        /// </summary>
        MAX_BOARD_PD5000P = 16
    };

    public enum MSG_ID {
            WM_USER    = 0x0400,
            /// <summary>
            /// WM_USER is the Windows base for application-defined message IDs, so WM_INTRPT works
            /// out to 0x0400 + 0x100 = 0x0500.
            /// </summary>
            WM_INTRPT  = WM_USER + 0x100
    };
#endregion
    #region (2) 型と列挙子の定義
    /// <summary>
    /// ボードの種類
    /// </summary>
    public enum DEV : ushort {
        /// <summary>
        /// The ushort base makes each ID marshal as a 16-bit value when passed to Dio_Open.
        /// </summary>
        ID_PD5006P = 0xA0C6, /* PD5000P 型番:PD5006P(6U) SW No.0 なし */
        ID_PD5106P = 0xA0C7, /* PD5000P 型番:PD5106P(6U) SW No.0 あり */
        ID_PD5206P = 0xA0C8, /* PD5000P 型番:PD5206P(6U) SW No.0 あり */
        ID_PD5306P = 0xA0C9, /* PD5000P 型番:PD5306P(6U) SW No.0 あり */
    };

    /// <summary>
    /// 信号の指定
    /// </summary>
    public enum SIGNAL : uint {
        /// <summary>
        /// Values run from 0 to 63 in declaration order, so SNxy equals x*8+y. For example, SN27 is
        /// 2*8+7 = 23.
        /// </summary>
        SN00 = 0,     SN01,     SN02,     SN03,     SN04,     SN05,     SN06,     SN07,
        SN10,    SN11,     SN12,     SN13,     SN14,     SN15,     SN16,     SN17,
        SN20,    SN21,     SN22,     SN23,     SN24,     SN25,     SN26,     SN27,
        SN30,    SN31,     SN32,     SN33,     SN34,     SN35,     SN36,     SN37,
        SN40,    SN41,     SN42,     SN43,     SN44,     SN45,     SN46,     SN47,
        SN50,    SN51,     SN52,     SN53,     SN54,     SN55,     SN56,     SN57,
        SN60,    SN61,     SN62,     SN63,     SN64,     SN65,     SN66,     SN67,
        SN70,    SN71,     SN72,     SN73,     SN74,     SN75,     SN76,     SN77
    };
    /// <summary>
    /// ポートの指定
    /// </summary>
    public enum PORT : uint {
        /// <summary>
        /// Eight port numbers, 0 to 7, passed as uint to the port-based calls.
        /// </summary>
        PORT0 = 0,    PORT1,    PORT2,    PORT3,    PORT4,    PORT5,    PORT6,    PORT7
    };

    public enum TIMER : uint {
        /// <summary>
        /// Timer numbers 0 to 3, passed as uint to the timer calls.
        /// </summary>
        TIMER0 = 0, TIMER1, TIMER2, TIMER3
    };
    public enum TSCALE : uint {
        /// <summary>
        /// Unit selector for Dio_SetTimer and Dio_GetTimer, with MICRO = 0 and MILLI = 1.
        /// </summary>
        MICRO = 0, MILLI
    };
    public enum EDGE_TRG : uint {
        /// <summary>
        /// EDGE_P = 0 and EDGE_M = 1; the same enum types both strobe arguments of Dio_SetStrobeDir
        /// and Dio_GetStrobeDir.
        /// </summary>
        EDGE_P = 0, EDGE_M       // タイミング信号の立ち上がり, タイミング信号の立ち下がり
    };
    /// <summary>
    /// Names share values in pairs: RUN_SINGLE and STOP are both 0, and RUN_CYCLE and STOP_CYCLE
    /// are both 1. Either name of a pair sends the same number, and ToString on a value may return
    /// either name.
    /// </summary>
    public enum TMODE : uint {
        /// <summary>
        /// SW OPEN
        /// </summary>
        RUN_SINGLE = 0, STOP = 0,
        /// <summary>
        /// SW CLOSE
        /// </summary>
        RUN_CYCLE = 1, STOP_CYCLE = 1
    };
    public enum FILTER : int {
        /// <summary>
        /// Sixteen settings numbered 0 to 15 on an int base. Dio_GetFilterTime returns them through
        /// out parameters, so a value the enum does not name still comes back as its raw number.
        /// </summary>
        F00_00001 =  0, F01_00002, F02_00004, F03_00008, F04_00016, F05_00032, F06_00064, F07_00128,
        F08_00256,   F09_00512,    F10_01020, F11_02050, F12_04100, F13_08190, F14_16400, F15_32800
    };

    /// <summary>
    /// Passed as uint, FALSE = 0 and TRUE = 1, to the Sml setter and getter calls.
    /// </summary>
    public enum ENABLED : uint { FALSE = 0, TRUE = 1 };
#endregion 

    #region (3) 関数の定義

    /// <summary>
    /// PD5000Pのラッパーです。
    /// </summary>
    public class PD5000P {

        #region Native Methods の定義

        /// <summary>
        /// On success hBoard receives the handle used by the per-board calls. The bool return and
        /// IntrptFlg use default bool marshaling, which is a 4-byte Win32 BOOL.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Open( DEV DeviceID, ushort SwitchNo, bool IntrptFlg, ref int hBoard );

        // スレッド・メッセージの登録
        public delegate void UserThread( int lParam );
        /// <summary>
        /// Static, so one array is shared by all instances, with one slot per board up to
        /// MAX_BOARD_PD5000P (16). Every slot starts null.
        /// </summary>
        public static UserThread[] callback = new UserThread[ (int)CONST.MAX_BOARD_PD5000P ];

        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Close( int hBoard );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_CloseAll();
        /// <summary>
        /// Native code holds only a function pointer for Callback, so the delegate must stay
        /// reachable from a managed reference for as long as events may fire.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetEventFunc( int hBoard, UserThread Callback, int param );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetEventMsg( int hBoard, int hWnd, int lParam );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ResetEvent( int hBoard );

        /// <summary>
        /// The setter pairs take two uint words, 64 bits in all, matching the 64 SIGNAL values. The
        /// matching getters return the same pair through out parameters.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetIoDir( int hBoard, uint WtData1, uint WtData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetInputLogic( int hBoard, uint WtData1, uint WtData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetInputFilter( int hBoard, uint WtData );
        /// <summary>
        /// Takes three FILTER values, each marshaled as int.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetFilterTime( int hBoard, FILTER Filter1, FILTER Filter2, FILTER Filter3 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetTimer( int hBoard, TIMER TimerNo, uint TimerValue, TSCALE Unit );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetInTransitionMode( int hBoard, uint WtData1, uint WtData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetInTransitionDir( int hBoard, uint WtData1, uint WtData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetStrobeDir( int hBoard, EDGE_TRG Instb, EDGE_TRG Otstb );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetSmlInStbCmd( int hBoard, ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetSmlInTimer( int hBoard, ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetSmlOutStbCmd( int hBoard, ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetSmlOutTimer( int hBoard, ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_SetIntrptMode( int hBoard, uint IntrptMode );

        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetIoDir( int hBoard, out uint RdData1, out uint RdData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetInputLogic( int hBoard, out uint RdData1, out uint RdData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetInputFilter( int hBoard, out uint RdData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetFilterTime( int hBoard, out FILTER Filter1, out FILTER Filter2, out FILTER Filter3 );
        /// <summary>
        /// TimerValue and pUnit are ref, not out, so the caller must assign them before the call.
        /// Their values are passed in, and whatever the native side writes is copied back.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetTimer( int hBoard, TIMER TimerNo, ref uint TimerValue, ref TSCALE pUnit );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetInTransitionMode( int hBoard, out uint RdData1, out uint RdData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetInTransitionDir( int hBoard, out uint RdData1, out uint RdData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetStrobeDir( int hBoard, out EDGE_TRG Instb, out EDGE_TRG Otstb );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetSmlInStbCmd( int hBoard, out ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetSmlInTimer( int hBoard, out ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetSmlOutStbCmd( int hBoard, out ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetSmlOutTimer( int hBoard, out ENABLED Enabled );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_GetIntrptMode( int hBoard, out uint pIntrptMode );

        /// <summary>
        /// Out parameters need no initial value; the result is written by the native call.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_In_1Bit( int hBoard, SIGNAL SignalNo, out uint pReadData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_In_1Byte( int hBoard, PORT PortNo, out uint pReadData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_In_2Byte( int hBoard, PORT PortNo, out uint pReadData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_In_4Byte( int hBoard, PORT PortNo, out uint pReadData );
        /// <summary>
        /// Returns 64 bits as two uint values, since each out parameter holds 32 bits.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_In_8Byte( int hBoard, PORT PortNo, out uint pReadData1, out uint pReadData2 );

        /// <summary>
        /// Raw pointer form; the _Dio_In_nBit helper below wraps it with pinned arrays.
        /// </summary>
        [DllImport("Nv_PiDio.dll")]
        public static extern unsafe bool Dio_In_nBit(int hBoard, uint Cnt, SIGNAL* SignalNoArray, uint* RdDataArray);
        [DllImport("Nv_PiDio.dll")]
        public static extern unsafe bool Dio_In_nByte(int hBoard, uint Cnt, PORT* PortNoArray, uint* RdDataArray);

        /// <summary>
        /// Pins both arrays with fixed so the garbage collector cannot move them while the native
        /// call works through the pointers. Taking element 0 throws IndexOutOfRangeException on an
        /// empty array and NullReferenceException on null, before any native call. Cnt is passed
        /// unchanged, so it must not exceed either array's length. The ref modifiers require
        /// assignable variables from the caller, though the arrays are not reassigned.
        /// </summary>
        public static unsafe bool _Dio_In_nBit(int hBoard, uint Cnt, ref SIGNAL[] SignalNoArray, ref uint[] RdDataArray)
        {
            fixed (SIGNAL* _SignalNoArray = &SignalNoArray[0])
            fixed (uint* _RdDataArray = &RdDataArray[0])
                return Dio_In_nBit(hBoard, Cnt, _SignalNoArray, _RdDataArray);
        }
        /// <summary>
        /// Same pinning and empty or null behaviour as _Dio_In_nBit, with PORT numbers in place of
        /// signals.
        /// </summary>
        public static unsafe bool _Dio_In_nByte(int hBoard, uint Cnt, ref PORT[] PortNoArray, ref uint[] RdDataArray)
        {
            fixed (PORT* _PortNoArray = &PortNoArray[0])
            fixed (uint* _RdDataArray = &RdDataArray[0])
                return Dio_In_nByte(hBoard, Cnt, _PortNoArray, _RdDataArray);
        }

        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Out_1Bit( int hBoard, SIGNAL SignalNo, uint WriteData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Out_1Byte( int hBoard, PORT PortNo, uint WriteData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Out_2Byte( int hBoard, PORT PortNo, uint WriteData );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Out_4Byte( int hBoard, PORT PortNo, uint WriteData );
        /// <summary>
        /// Writes 64 bits given as two uint values.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_Out_8Byte( int hBoard, PORT PortNo, uint WriteData1, uint WriteData2 );

        [DllImport("Nv_PiDio.dll")]
        public static extern unsafe bool Dio_Out_nBit(int hBoard, uint Cnt, SIGNAL* SignalNoArray, uint* WtDataArray);
        [DllImport("Nv_PiDio.dll")]
        public static extern unsafe bool Dio_Out_nByte(int hBoard, uint Cnt, PORT* PortNoArray, uint* WtDataArray);

        /// <summary>
        /// Same pinning, Cnt rule and empty-array behaviour as the input helpers, with WtDataArray
        /// passed in place of the read array.
        /// </summary>
        public static unsafe bool _Dio_Out_nBit(int hBoard, uint Cnt, ref SIGNAL[] SignalNoArray, ref uint[] WtDataArray)
        {
            fixed (SIGNAL* _SignalNoArray = &SignalNoArray[0])
            fixed (uint* _WtDataArray = &WtDataArray[0])
                return Dio_Out_nBit(hBoard, Cnt, _SignalNoArray, _WtDataArray);
        }
        /// <summary>
        /// Same pattern as _Dio_Out_nBit, keyed by PORT numbers.
        /// </summary>
        public static unsafe bool _Dio_Out_nByte(int hBoard, uint Cnt, ref PORT[] PortNoArray, ref uint[] WtDataArray)
        {
            fixed (PORT* _PortNoArray = &PortNoArray[0])
            fixed (uint* _WtDataArray = &WtDataArray[0])
                return Dio_Out_nByte(hBoard, Cnt, _PortNoArray, _WtDataArray);
        }

        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ReadIntrpt( int hBoard, ref uint pIntrptData );
        /// <summary>
        /// Both data words are ref, so they must be assigned before the call.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ReadInTransition( int hBoard, ref uint pInTransiData1, ref uint pInTransiData2 );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ReadLatch( int hBoard, out uint pLatchData1, out uint pLatchData2 );
        /// <summary>
        /// pUnit is a plain uint here, unlike the TSCALE used in Dio_GetTimer; cast it to TSCALE to
        /// compare with MICRO = 0 or MILLI = 1.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ReadCurrentTimer( int hBoard, TIMER TimerNo, ref uint pTimerValue, ref uint pUnit );
        /// <summary>
        /// Mode accepts either name of a TMODE pair, since the paired names share values.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_StartTimer( int hBoard, TIMER TimerNo, TMODE Mode );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_StopTimer( int hBoard, TIMER TimerNo, TMODE Mode );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ClearInTransition( int hBoard );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ExecSmlInLatch( int hBoard );
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern bool Dio_ExecSmlOut( int hBoard );

        /// <summary>
        /// The return type is an int-based enum, so any native code arrives as Nmc_Status even when
        /// no member names it.
        /// </summary>
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern Nmc_Status Dio_GetLastError();
        [ DllImport( "Nv_PiDio.dll" ) ]
        public static extern void Dio_ClearLastError();
        #endregion

        #region Public Methods の定義

        /// <summary>
        /// PD5000P のラッパーコンストラクタです。
        /// </summary>
        public PD5000P() {}

        #endregion
    }

    #endregion

    /// <summary>
    /// Codes fall into three ranges by high byte: 0x1xx, 0x2xx and 0x300. The int base matches how
    /// Dio_GetLastError's return is marshaled.
    /// </summary>
    public enum Nmc_Status : int {
        ERR_NO_SUPPORT      = 0x100,
        ERR_PORT_NO         = 0x101,
        ERR_INTRPT_OPEN     = 0x102,
        ERR_ALREADY_OPEN    = 0x200,
        ERR_OPEN_BOARD      = 0x201,
        ERR_ACCESS_BOARD    = 0x202,
        ERR_ALLOC_MEM       = 0x203,
        ERR_INTRPT_INVALID  = 0x204,
        ERR_END_THREAD      = 0x205,
        ERR_PARAM           = 0x300
    };

}

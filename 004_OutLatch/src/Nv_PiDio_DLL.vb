' Binds the Nv_PiDio.dll entry points for use from Visual Basic and defines the device IDs and
' driver return codes that go with them. Dio_Open writes a board handle through its ByRef hBoard
' argument. Every other function except Dio_CloseAll, Dio_GetLastError and Dio_ClearLastError
' takes that handle first, so a board must be opened before it is configured, read or written, and
' released afterwards with Dio_Close or Dio_CloseAll. Module1's ErrProc reads Dio_GetLastError to
' report a code. Integer is 32 bits here, so 8-byte port data travel as two Integer arguments.
Option Explicit On 

Module Nv_PiDio_DLL

    '----------------------------------------------------------------------
    '  Visual Basic 関数宣言
    '----------------------------------------------------------------------
    Declare Function Dio_Open Lib "Nv_PiDio.dll" _
        (ByVal DeviceID As Short, ByVal SwitchNo As Short, ByVal IntrptFlg As Integer, ByRef hBoard As Integer) As Integer
    ''' <summary>
    ''' Dio_Close takes one hBoard, while Dio_CloseAll takes no handle at all, so it needs no stored
    ''' handle value to be called.
    ''' </summary>
    Declare Function Dio_Close Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer) As Integer
    Declare Function Dio_CloseAll Lib "Nv_PiDio.dll" _
        () As Integer
    ''' <summary>
    ''' The window handle and lParam cross as plain 32-bit Integers by value; nothing in this
    ''' declaration ties them to a particular form.
    ''' </summary>
    Declare Function Dio_SetEventMsg Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal hWnd As Integer, ByVal lParam As Integer) As Integer
    Declare Function Dio_ResetEvent Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer) As Integer
    ''' <summary>
    ''' Setters pass their values ByVal, and each matching getter from Dio_GetIoDir on keeps the
    ''' same argument order with ByRef so the DLL can write the values back into the caller's
    ''' variables; for example, Dio_SetIoDir(h, a, b) pairs with Dio_GetIoDir(h, a, b).
    ''' </summary>
    Declare Function Dio_SetIoDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal WtData1 As Integer, ByVal WtData2 As Integer) As Integer
    Declare Function Dio_SetInputLogic Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal WtData1 As Integer, ByVal WtData2 As Integer) As Integer
    Declare Function Dio_SetInputFilter Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal WtData As Integer) As Integer
    Declare Function Dio_SetFilterTime Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Filter1 As Integer, ByVal Filter2 As Integer, ByVal Filter3 As Integer) As Integer
    ''' <summary>
    ''' TimerNo selects the timer; Dio_GetTimer and Dio_ReadCurrentTimer use the same argument order
    ''' but hand TimerValue and Unit back by reference instead.
    ''' </summary>
    Declare Function Dio_SetTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal TimerNo As Integer, ByVal TimerValue As Integer, ByVal Unit As Integer) As Integer
    Declare Function Dio_SetInTransitionMode Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal WtData1 As Integer, ByVal WtData2 As Integer) As Integer
    Declare Function Dio_SetInTransitionDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal WtData1 As Integer, ByVal WtData2 As Integer) As Integer
    Declare Function Dio_SetStrobeDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Instb As Integer, ByVal Otstb As Integer) As Integer
    ''' <summary>
    ''' Each of the four Sml setters carries a single Enabled Integer by value, and the matching
    ''' Dio_GetSml getters read that one value back through a ByRef Integer.
    ''' </summary>
    Declare Function Dio_SetSmlInStbCmd Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Enabled As Integer) As Integer
    Declare Function Dio_SetSmlInTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Enabled As Integer) As Integer
    Declare Function Dio_SetSmlOutStbCmd Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Enabled As Integer) As Integer
    Declare Function Dio_SetSmlOutTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Enabled As Integer) As Integer
    Declare Function Dio_SetIntrptMode Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal IntrptMode As Integer) As Integer
    Declare Function Dio_GetIoDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef RdData1 As Integer, ByRef RdData2 As Integer) As Integer
    Declare Function Dio_GetInputLogic Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef RdData1 As Integer, ByRef RdData2 As Integer) As Integer
    Declare Function Dio_GetInputFilter Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef RdData As Integer) As Integer
    Declare Function Dio_GetFilterTime Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Filter1 As Integer, ByRef Filter2 As Integer, ByRef Filter3 As Integer) As Integer
    Declare Function Dio_GetTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal TimerNo As Integer, ByRef TimerValue As Integer, ByRef Unit As Integer) As Integer
    Declare Function Dio_GetInTransitionMode Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef RdData1 As Integer, ByRef RdData2 As Integer) As Integer
    Declare Function Dio_GetInTransitionDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef RdData1 As Integer, ByRef RdData2 As Integer) As Integer
    Declare Function Dio_GetStrobeDir Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Instb As Integer, ByRef Otstb As Integer) As Integer
    Declare Function Dio_GetSmlInStbCmd Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Enabled As Integer) As Integer
    Declare Function Dio_GetSmlInTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Enabled As Integer) As Integer
    Declare Function Dio_GetSmlOutStbCmd Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Enabled As Integer) As Integer
    Declare Function Dio_GetSmlOutTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef Enabled As Integer) As Integer
    Declare Function Dio_GetIntrptMode Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef IntrptMode As Integer) As Integer
    ''' <summary>
    ''' Every reader writes its result through a ByRef Integer, a 32-bit slot; Dio_In_8Byte needs
    ''' two such slots, ReadData1 and ReadData2, to hold its 64 bits.
    ''' </summary>
    Declare Function Dio_In_1Bit Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal SignalNo As Integer, ByRef ReadData As Integer) As Integer
    Declare Function Dio_In_1Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByRef ReadData As Integer) As Integer
    Declare Function Dio_In_2Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByRef ReadData As Integer) As Integer
    Declare Function Dio_In_4Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByRef ReadData As Integer) As Integer
    Declare Function Dio_In_8Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByRef ReadData1 As Integer, ByRef ReadData2 As Integer) As Integer
    ''' <summary>
    ''' Cnt states how many entries to handle, and both arrays are declared as a single ByRef
    ''' Integer, so the caller passes the first element of each array rather than the array object
    ''' itself.
    ''' </summary>
    Declare Function Dio_In_nBit Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Cnt As Integer, ByRef SignalNoArray As Integer, ByRef RdDataArray As Integer) As Integer
    Declare Function Dio_In_nByte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Cnt As Integer, ByRef PortNoArray As Integer, ByRef RdDataArray As Integer) As Integer
    ''' <summary>
    ''' Writers mirror the readers but pass WriteData by value; Dio_Out_8Byte splits its 64 bits
    ''' across WriteData1 and WriteData2.
    ''' </summary>
    Declare Function Dio_Out_1Bit Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal SignalNo As Integer, ByVal WriteData As Integer) As Integer
    Declare Function Dio_Out_1Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByVal WriteData As Integer) As Integer
    Declare Function Dio_Out_2Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByVal WriteData As Integer) As Integer
    Declare Function Dio_Out_4Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByVal WriteData As Integer) As Integer
    Declare Function Dio_Out_8Byte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal PortNo As Integer, ByVal WriteData1 As Integer, ByVal WriteData2 As Integer) As Integer
    ''' <summary>
    ''' Same first-element convention as Dio_In_nBit; WtDataArray stays ByRef even though its data
    ''' flow into the DLL, because that is how a starting element is handed over.
    ''' </summary>
    Declare Function Dio_Out_nBit Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Cnt As Integer, ByRef SignalNoArray As Integer, ByRef WtDataArray As Integer) As Integer
    Declare Function Dio_Out_nByte Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal Cnt As Integer, ByRef PortNoArray As Integer, ByRef WtDataArray As Integer) As Integer
    Declare Function Dio_ReadIntrpt Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef IntrptData As Integer) As Integer
    Declare Function Dio_ReadInTransition Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef InTransiData1 As Integer, ByRef InTransiData2 As Integer) As Integer
    ''' <summary>
    ''' Latched data come back in two 32-bit Integers, LatchData1 and LatchData2, in the same shape
    ''' as the other paired readers.
    ''' </summary>
    Declare Function Dio_ReadLatch Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByRef LatchData1 As Integer, ByRef LatchData2 As Integer) As Integer
    Declare Function Dio_ReadCurrentTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal TimerNo As Integer, ByRef TimerValue As Integer, ByRef Unit As Integer) As Integer
    ''' <summary>
    ''' Start and stop share the TimerNo and Mode shape, all by value, so the only thing that comes
    ''' back is the returned Integer.
    ''' </summary>
    Declare Function Dio_StartTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal TimerNo As Integer, ByVal Mode As Integer) As Integer
    Declare Function Dio_StopTimer Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer, ByVal TimerNo As Integer, ByVal Mode As Integer) As Integer
    ''' <summary>
    ''' These three take only the handle, so the call itself is the whole action and no data cross
    ''' apart from the returned Integer.
    ''' </summary>
    Declare Function Dio_ClearInTransition Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer) As Integer
    Declare Function Dio_ExecSmlInLatch Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer) As Integer
    Declare Function Dio_ExecSmlOut Lib "Nv_PiDio.dll" _
        (ByVal hBoard As Integer) As Integer
    ''' <summary>
    ''' Dio_GetLastError takes no handle, so its code is not tied to any board argument; ErrProc
    ''' prints it with Hex, so ERR_PARAM (&amp;H300 = 768) shows as 300 h. Dio_ClearLastError is a
    ''' Sub and returns nothing to check.
    ''' </summary>
    Declare Function Dio_GetLastError Lib "Nv_PiDio.dll" _
        () As Integer
    Declare Sub Dio_ClearLastError Lib "Nv_PiDio.dll" _
        ()

    '----------------------------------------------------------------------
    '  定数定義
    '----------------------------------------------------------------------
    Public Const ID_PD5006P As Short = -24378
    ''' <summary>
    ''' The four IDs are consecutive Short values, -24378 through -24375, typed Short to match
    ''' Dio_Open's ByVal DeviceID As Short.
    ''' </summary>
    Public Const ID_PD5106P As Short = -24377
    Public Const ID_PD5206P As Short = -24376
    Public Const ID_PD5306P As Short = -24375

    '----------------------------------------------------------------------
    '  定数定義：リターンコード
    '----------------------------------------------------------------------
    '割り込み通知ウィンドウメッセージ
    Public Const WM_INTRPT As Short = &H500S                          '// 割込み発生ウィンドウメッセージ
    '共通エラー
    Public Const ERR_NO_SUPPORT As Short = &H100S             '// 未サポート
    ''' <summary>
    ''' The S suffix makes each literal a Short; every code here is at most &amp;H300 = 768, so each
    ''' fits in Short and widens unchanged to Integer, the type Dio_GetLastError returns.
    ''' </summary>
    Public Const ERR_PORT_NO As Short = &H101S                    '// ポートＮｏエラー（PCI非対応）
    Public Const ERR_INTRPT_OPEN As Short = &H102S            '// 割込みオープン失敗
    '// Open エラー
    Public Const ERR_ALREADY_OPEN As Short = &H200S           '// 二重オープン
    ''' <summary>
    ''' The codes in this group run from &amp;H200 to &amp;H205, that is 512 to 517 in decimal;
    ''' ErrProc prints them in hex, so 515 appears as 203 h.
    ''' </summary>
    Public Const ERR_OPEN_BOARD As Short = &H201S                 '// ボードオープン失敗
    Public Const ERR_ACCESS_BOARD As Short = &H202S           '// アクセスエラー
    Public Const ERR_ALLOC_MEM As Short = &H203S                  '// ドライバの動的メモリ獲得失敗
    Public Const ERR_INTRPT_INVALID As Short = &H204S         '// 割込みオプションの無効
    Public Const ERR_END_THREAD As Short = &H205S                 '// Open時 ThreadEnd Wait Time Over
    '// 関数エラー
    Public Const ERR_PARAM As Short = &H300S                      '// 入力パラメータエラー

End Module

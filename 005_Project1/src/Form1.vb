' Drives a digital I/O board through the Nv_PiDio_DLL module from a single form. Opening a board
' stores its handle in ghBoard and its ID in gDeviceID, which every later button handler reads.
' SetModePara and InitCmbPortSigNo then configure the board and reset the combo boxes. Each output
' button parses hex or decimal text from its combos and passes it to the matching Dio_Out call.
' Any call that returns 0 is reported through ErrProc. Closing clears all outputs and resets the
' handle and ID to 0, and the open and close steps must stay in step with these two fields.
Option Strict Off
Option Explicit On
Imports System.String
Imports Microsoft.VisualBasic.Compatibility
Imports System.Convert
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Holds the handle returned by Dio_Open and passed to every board call; it is 0 before the
	''' first open and after a successful close.
	''' </summary>
	Public ghBoard As Integer       'PiDio制御用のハンドル変数
	''' <summary>
	''' Decides which device-specific branches run in SetModePara, InitCmbPortSigNo, IoDirOptEnabled
	''' and the direction option handler.
	''' </summary>
	Public gDeviceID As Short 'デバイスID
    ''' <summary>
    ''' STAThread is required because Windows Forms controls expect a single-threaded apartment.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub
    Public Shared Property DefInstance() As Form1
        Get
            ' Recreates the default form when none exists or the previous one has been disposed,
            ' so callers always get a usable instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LblOpenStatus.Text = "ボードをオープンして下さい。"
        ' Index 2 maps to ID_PD5306P in CmdOpen_Click, so that device is preselected.
        CmBdName.SelectedIndex = 2           'ボード名の初期値
        CmbSwNo.SelectedIndex = 0            'スイッチ番号の初期値
        CmbPortNo_1Byte.SelectedIndex = 0    'ポート番号の初期値
        CmbPortNo_2Byte.SelectedIndex = 0
        CmbPortNo_4Byte.SelectedIndex = 0
        CmbPortNo_8Byte.SelectedIndex = 0
        ' The Else branch of InitCmbPortSigNo repeats these port and signal defaults, so change
        ' both places together.
        CmbPortNo_nByte.Item(0).SelectedIndex = 0
        CmbPortNo_nByte.Item(1).SelectedIndex = 4
        CmbPortNo_nByte.Item(2).SelectedIndex = 7
        CmbSigNo_1Bit.SelectedIndex = 0      '信号番号の初期値
        CmbSigNo_nBit.Item(0).SelectedIndex = 1
        CmbSigNo_nBit.Item(1).SelectedIndex = 24
        CmbSigNo_nBit.Item(2).SelectedIndex = 63
        Data_1Byte.SelectedIndex = 0        '出力値の初期値
        Data_2Byte.SelectedIndex = 0
        Data_4Byte.SelectedIndex = 0
        Data_8Byte(0).SelectedIndex = 0
        Data_8Byte(1).SelectedIndex = 1
        Data_nByte.Item(0).SelectedIndex = 0
        Data_nByte.Item(1).SelectedIndex = 1
        Data_nByte.Item(2).SelectedIndex = 2
        Data_1Bit.SelectedIndex = 1
        Data_nBit.Item(0).SelectedIndex = 1
        Data_nBit.Item(1).SelectedIndex = 1
        Data_nBit.Item(2).SelectedIndex = 1
    End Sub
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Closes every board the DLL has opened, including one the user never closed with the
        ' close button.
        Call Nv_PiDio_DLL.Dio_CloseAll()
    End Sub

    'ボードオープン
    '-------------------------------------------------
    Private Sub CmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOpen.Click
        Dim BdNo As Short = CmBdName.SelectedIndex
        Dim DeviceID As Short       'デバイスID
        Dim sw As Short = CmbSwNo.SelectedIndex
        Dim result As Integer
        Dim hBoard As Integer
        ' An index outside 0 to 2, such as -1 when nothing is selected, matches no case and leaves
        ' DeviceID at 0.
        Select Case BdNo
            Case 0 : DeviceID = ID_PD5106P  'PD-5106P
            Case 1 : DeviceID = ID_PD5206P  'PD-5206P
            Case 2 : DeviceID = ID_PD5306P  'PD-5306P
        End Select
        result = Nv_PiDio_DLL.Dio_Open(DeviceID, sw, 0, hBoard)
        ' Dio_Open signals failure by returning 0; only a nonzero result yields a handle worth
        ' storing.
        If result = 0 Then
            LblOpenStatus.Text = "オープンエラー"
            Call ErrProc("オープン")
        Else
            LblOpenStatus.Text = "オープンしました。"
            ghBoard = hBoard
            ' gDeviceID must be set before the next two calls, because both branch on it.
            gDeviceID = DeviceID
            ' Locking the board and switch selectors keeps the shown board in step with ghBoard
            ' until it is closed.
            CmBdName.Enabled = False
            CmbSwNo.Enabled = False
            Call SetModePara()
            Call InitCmbPortSigNo()
        End If
    End Sub
    'ボードクローズ
    '-------------------------------------------------
    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdClose.Click
        Dim result As Integer
        ' Outputs are zeroed before the handle is released, so no signal is left driven after
        ' closing.
        result = Nv_PiDio_DLL.Dio_Out_8Byte(ghBoard, 0, 0, 0)    '出力クリア
        result = Nv_PiDio_DLL.Dio_Close(ghBoard)
        If result = 0 Then
            LblOpenStatus.Text = "クローズエラー"
            Call ErrProc("クローズ")
        Else
            LblOpenStatus.Text = "クローズしました。"
            CmBdName.Enabled = True
            CmbSwNo.Enabled = True
            ghBoard = 0
            gDeviceID = 0
            ' Runs after gDeviceID is reset, so the direction options are rechecked against the
            ' cleared ID.
            Call IoDirOptEnabled()
        End If
    End Sub
    '全信号出力クリア
    '-------------------------------------------------
    Private Sub Cmd_Out_All0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_All0.Click
        Dim result As Integer
        result = Nv_PiDio_DLL.Dio_Out_8Byte(ghBoard, 0, 0, 0)
        If result = 0 Then Call ErrProc("Dio_Out_8Byte")
    End Sub
    '１Byte出力
    '-------------------------------------------------
    Private Sub Cmd_Out_1Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_1Byte.Click
        On Error GoTo Err
        Dim result As Integer
        Dim OutData As Integer
        ' Parses the text as base 16. Text that is not hex throws, and On Error sends it to the
        ' message at Err.
        OutData = ToInt32(Data_1Byte.Text, 16)
        ' Checks the range: "FF" gives 255 and passes, while "100" gives 256 and is rejected.
        ' "FFFFFFFF" parses to -1 and fails the lower bound.
        If OutData < 0 Or OutData > 255 Then GoTo Err
        result = Nv_PiDio_DLL.Dio_Out_1Byte(ghBoard, CmbPortNo_1Byte.SelectedIndex, OutData)
        If result = 0 Then Call ErrProc("Dio_Out_1Byte")
        Exit Sub
Err:    MsgBox("出力値には 0～FF(16進数)の値を入力して下さい。")
    End Sub
    '２Byte出力
    '-------------------------------------------------
    Private Sub Cmd_Out_2Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_2Byte.Click
        On Error GoTo Err
        Dim result As Integer
        Dim OutData As Integer
        OutData = ToInt32(Data_2Byte.Text, 16)
        ' Checks the range: "FFFF" gives 65535 and passes, while "10000" gives 65536 and goes to
        ' Err.
        If OutData < 0 Or OutData > 65535 Then GoTo Err
        result = Nv_PiDio_DLL.Dio_Out_2Byte(ghBoard, CmbPortNo_2Byte.SelectedIndex, OutData)
        If result = 0 Then Call ErrProc("Dio_Out_2Byte")
        Exit Sub
Err:    MsgBox("出力値には 0～FFFF(16進数)の値を入力して下さい。")
    End Sub
    '４Byte出力
    '-------------------------------------------------
    Private Sub Cmd_Out_4Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_4Byte.Click
        On Error GoTo Err
        Dim result As Integer
        Dim OutData As Integer
        ' There is no range check here. Up to eight hex digits fit an Integer, so "FFFFFFFF"
        ' becomes -1, which is all 32 bits set. A ninth digit overflows and lands at Err.
        OutData = ToInt32(Data_4Byte.Text, 16)
        result = Nv_PiDio_DLL.Dio_Out_4Byte(ghBoard, CmbPortNo_4Byte.SelectedIndex, OutData)
        If result = 0 Then Call ErrProc("Dio_Out_4Byte")
        Exit Sub
Err:    MsgBox("出力値には 0～FFFFFFFF(16進数)の値を入力して下さい。")
    End Sub
    '８Byte出力
    '-------------------------------------------------
    Private Sub Cmd_Out_8Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_8Byte.Click
        On Error GoTo Err
        Dim result As Integer
        Dim OutData(1) As Integer
        ' Each combo supplies one 32-bit word, parsed the same way as the 4-byte output.
        OutData(0) = ToInt32(Data_8Byte(0).Text, 16)
        OutData(1) = ToInt32(Data_8Byte(1).Text, 16)
        result = Nv_PiDio_DLL.Dio_Out_8Byte(ghBoard, CmbPortNo_8Byte.SelectedIndex, OutData(0), OutData(1))
        If result = 0 Then Call ErrProc("Dio_Out_8Byte")
        Exit Sub
Err:    MsgBox("出力値１，２には、それぞれ 0～FFFFFFFF(16進数)の値を入力して下さい。")
    End Sub
    '複数Byte出力
    '-------------------------------------------------
    Private Sub Cmd_Out_nByte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_nByte.Click
        On Error GoTo Err
        Dim result As Integer
        Dim PortNo(2) As Integer
        Dim OutData(2) As Integer
        Dim i As Short
        ' Every entry is checked before any output happens, so one bad value stops the whole
        ' write.
        For i = 0 To 2
            PortNo(i) = CmbPortNo_nByte(i).SelectedIndex
            OutData(i) = ToInt32(Data_nByte(i).Text, 16)
            If OutData(i) < 0 Or OutData(i) > 255 Then GoTo Err
        Next i
        ' Passes the count 3 with the first element of each three-element array. The entries must
        ' stay in index order 0 to 2, filled by the loop above.
        result = Nv_PiDio_DLL.Dio_Out_nByte(ghBoard, 3, PortNo(0), OutData(0))
        If result = 0 Then Call ErrProc("Dio_Out_nByte")
        Exit Sub
Err:    MsgBox("出力値には 0～FF(16進数)の値を入力して下さい。")
    End Sub
    '1Bit出力
    '-------------------------------------------------
    Private Sub Cmd_Out_1Bit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_1Bit.Click
        Dim result As Integer
        Dim OutData As Integer
        ' Parses the text as decimal, not hex. The signal number is the combo's index.
        OutData = ToInt32(Data_1Bit.Text)
        result = Nv_PiDio_DLL.Dio_Out_1Bit(ghBoard, CmbSigNo_1Bit.SelectedIndex, OutData)
        If result = 0 Then Call ErrProc("Dio_Out_1Bit")
    End Sub
    '複数Bit出力
    '-------------------------------------------------
    Private Sub Cmd_Out_nBit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Out_nBit.Click
        Dim result As Integer
        Dim SigNo(2) As Integer
        Dim OutData(2) As Integer
        Dim i As Short
        For i = 0 To 2
            SigNo(i) = CmbSigNo_nBit(i).SelectedIndex
            OutData(i) = ToInt32(Data_nBit(i).Text)
        Next i
        ' Follows the same calling pattern as the multi-byte output: a count of 3 plus the first
        ' elements of the signal and value arrays.
        result = Nv_PiDio_DLL.Dio_Out_nBit(ghBoard, 3, SigNo(0), OutData(0))
        If result = 0 Then Call ErrProc("Dio_Out_nBit")
    End Sub
    '入出力設定(GRAフレームコントロール配列)
    '-------------------------------------------------
    Private Sub OptIoDir_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptIoDir.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set. Only the
        ' newly checked button acts.
        If eventSender.Checked Then
            Dim index As Short = OptIoDir.GetIndex(eventSender)
            Dim IoDir(1) As Integer
            If gDeviceID = ID_PD5306P Then 'PD-5306P
                ' Outputs are cleared before the direction changes. If the clear fails, the
                ' direction is left untouched.
                Dim result As Integer = Nv_PiDio_DLL.Dio_Out_8Byte(ghBoard, 0, 0, 0) '出力クリア
                If result = 0 Then
                    Call ErrProc("Dio_Out_8Byte")
                Else
                    Select Case index
                        Case 0
                            IoDir(0) = 0
                            IoDir(1) = 0
                        Case 1
                            ' Case 1 uses the same all-ones pattern that SetModePara applies, per
                            ' its comment, to set every signal to output.
                            IoDir(0) = &HFFFFFFFF
                            IoDir(1) = &HFFFFFFFF
                        Case 2
                            IoDir(0) = &HFFFFFFFF
                            IoDir(1) = 0
                        Case 3
                            IoDir(0) = &HFF00FF00
                            IoDir(1) = &HFF00FF00
                        Case 4
                            IoDir(0) = &H80808080
                            IoDir(1) = &H80808080
                    End Select
                    ' The two words are the same pair of 32-bit masks that SetModePara passes.
                    result = Nv_PiDio_DLL.Dio_SetIoDir(ghBoard, IoDir(0), IoDir(1))
                    If result = 0 Then Call ErrProc("Dio_SetIoDir")
                End If
            End If
        End If
    End Sub
    'ポート番号・信号番号の初期設定
    '-------------------------------------------------
    Sub InitCmbPortSigNo()
        ' Only ID_PD5206P gets different defaults: ports start at index 4 and signals at 32. Every
        ' other device gets the Form1_Load defaults.
        If gDeviceID = ID_PD5206P Then 'PD-5206P
            CmbPortNo_1Byte.SelectedIndex = 4    'ポート番号の初期値
            CmbPortNo_2Byte.SelectedIndex = 4
            CmbPortNo_4Byte.SelectedIndex = 4
            CmbPortNo_8Byte.SelectedIndex = 0
            CmbPortNo_nByte(0).SelectedIndex = 4
            CmbPortNo_nByte(1).SelectedIndex = 5
            CmbPortNo_nByte(2).SelectedIndex = 7
            CmbSigNo_1Bit.SelectedIndex = 32      '信号番号の初期値
            CmbSigNo_nBit(0).SelectedIndex = 33
            CmbSigNo_nBit(1).SelectedIndex = 40
            CmbSigNo_nBit(2).SelectedIndex = 63
        Else
            CmbPortNo_1Byte.SelectedIndex = 0    'ポート番号の初期値
            CmbPortNo_2Byte.SelectedIndex = 0
            CmbPortNo_4Byte.SelectedIndex = 0
            CmbPortNo_8Byte.SelectedIndex = 0
            CmbPortNo_nByte(0).SelectedIndex = 0
            CmbPortNo_nByte(1).SelectedIndex = 4
            CmbPortNo_nByte(2).SelectedIndex = 7
            CmbSigNo_1Bit.SelectedIndex = 0      '信号番号の初期値
            CmbSigNo_nBit(0).SelectedIndex = 1
            CmbSigNo_nBit(1).SelectedIndex = 24
            CmbSigNo_nBit(2).SelectedIndex = 63
        End If
    End Sub
    ''動作モードの設定
    '-------------------------------------------------
    Sub SetModePara()
        ' Runs first so the direction options are enabled before one of them is checked below.
        Call IoDirOptEnabled()
        '入出力の指定は、PD-5306Pのみ有効。
        '出力に設定し、出力値をすべて０にする。
        If gDeviceID = ID_PD5306P Then
            ' When this changes the checked option, it raises OptIoDir_CheckedChanged. Because
            ' gDeviceID is already set, that handler clears outputs and applies the same all-ones
            ' direction before the call below. If option 1 was already checked, no event fires.
            OptIoDir(1).Checked = True
            Dim result As Integer = Nv_PiDio_DLL.Dio_SetIoDir(ghBoard, &HFFFFFFFF, &HFFFFFFFF)
            If result = 0 Then Call ErrProc("Dio_SetIoDir")
        End If
        '入力ロジックを正論理に設定。
        Dim result_x As Integer = Nv_PiDio_DLL.Dio_SetInputLogic(ghBoard, 0, 0)
        ' A failed step is reported, but it does not stop the steps that follow.
        If result_x = 0 Then Call ErrProc("Dio_SetInputLogic")
        '最低出力間隔を0(ms)に設定。
        result_x = Nv_PiDio_DLL.Dio_SetSmlOutStbCmd(ghBoard, 0)
        If result_x = 0 Then Call ErrProc("Dio_SetSmlOutStbCmd")
        'SMLパルス出力幅を0(ns)に設定。
        If gDeviceID = ID_PD5206P Then 'PD-5206P
            result_x = Nv_PiDio_DLL.Dio_SetSmlOutTimer(ghBoard, 0)
            If result_x = 0 Then Call ErrProc("Dio_SetSmlOutTimer")
        End If
    End Sub
    ''IoDirOpt.Enabled
    '-------------------------------------------------
    Sub IoDirOptEnabled()
        Dim i As Short
        If gDeviceID = ID_PD5306P Then '入出力の指定は、PD-5306Pのみ有効。
            ' Enables the same five options, 0 to 4, that the direction handler's Select Case
            ' covers.
            For i = 0 To 4
                OptIoDir(i).Enabled = True
            Next i
            LblIoDirNote.Enabled = True
        Else
            For i = 0 To 4
                OptIoDir(i).Enabled = False
            Next i
            LblIoDirNote.Enabled = False
        End If
    End Sub
    'エラー処理
    '-------------------------------------------------
    Sub ErrProc(ByRef ErrFunc As String)
        ' The error code is read first, before anything else touches the DLL. For example, a code
        ' of 255 is shown as "FF h".
        Dim ErrCode As Integer = Nv_PiDio_DLL.Dio_GetLastError()
        ' The code is shown in hex.
        MsgBox(ErrFunc & " エラー発生！　エラーコード = " & Hex(ErrCode) & " h", MsgBoxStyle.Exclamation)
    End Sub
End Class

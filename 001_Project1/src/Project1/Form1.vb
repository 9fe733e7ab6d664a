' Windows form that opens a digital I/O board through the Dio_ calls, configures its two timers
' and interrupt notification, and shows the timer values. The Open button maps the two combo boxes
' to a device ID and device number and opens the board. It then stores the handle in ghBoard and
' gDeviceID, runs SetModePara and DispTimerValue, and starts Timer1, which polls the running timer
' values. Interrupts arrive as the window message WM_INTRPT, which WndProc routes to Intrpt. The
' board is released by the Close button or when the form closes, and each failed Dio_ call is
' reported through ErrProc.
Option Strict Off
Option Explicit On
Namespace Project1
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()
        ' The first instance created becomes the shared default, but only if it is being built by
        ' DefInstance or it is the class that declares the entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' The Catch swallows failures such as EntryPoint being Nothing, leaving the
                ' default instance unset.
                Try
                    'スタートアップ フォームの場合は既定のインスタンスにする
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Form1
		Get
			' A disposed default is replaced, so DefInstance always returns a usable form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag tells the constructor to register the new instance as the default while
				' the getter is creating it.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    'カード番号
    Public ghBoard As Integer
    'デバイスＩＤ
    Public gDeviceID As Short
    '
    '**********************************************************************
    '   フォームロード処理
    '**********************************************************************
    '
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LblOpenStatus.Text = "ボードをオープンして下さい。"
        ' Index 3 preselects the fourth board type, which maps to ID_PD5306P in CmdOpen_Click.
        CmBdName.SelectedIndex = 3
        CmbSwNo.SelectedIndex = 0
    End Sub
    '
    '**********************************************************************
    '   フォームクローズ処理
    '**********************************************************************
    '
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Runs on every form close, whether or not the Close button was used first.
        Call Dio_CloseAll()
    End Sub
    '
    '**********************************************************************
    '   ボードオープンコマンドボタン処理
    '**********************************************************************
    '
    Private Sub CmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOpen.Click
        Dim lBdType As Short    'ボード種類
        Dim lDeviceID As Short  'デバイスＩＤ
        Dim lBoard As Integer   'ボードハンドル格納域
        Dim lRet As Integer     'リターン値
        Dim lDevNo As Short     'デバイス番号

        ' Indexes 0 to 3 map to the four device IDs below, and any other index leaves lDeviceID at
        ' 0.
        lBdType = CShort(CmBdName.SelectedIndex)
        lDevNo = CShort(CmbSwNo.SelectedIndex)

        'ボード名称によりデバイスＩＤを選択
        Select Case lBdType
            Case 0 : lDeviceID = ID_PD5006P     'PD5006P
            Case 1 : lDeviceID = ID_PD5106P     'PD5106P
            Case 2 : lDeviceID = ID_PD5206P     'PD5206P
            Case 3 : lDeviceID = ID_PD5306P     'PD5306P
        End Select

        'ボードオープン
        lRet = Dio_Open(lDeviceID, lDevNo, -1, lBoard)
        ' A nonzero return means success, and only then is the handle from lBoard kept in ghBoard.
        If lRet Then
            LblOpenStatus.Text = "オープンしました。"
            ghBoard = lBoard
            gDeviceID = lDeviceID
            'ボードオープン後の処理
            CmBdName.Enabled = False
            ' The combos stay locked while ghBoard refers to an open board, and CmdClose_Click
            ' unlocks them.
            CmbSwNo.Enabled = False
            'リセット後ユーザー初期化
            Call SetModePara()
            '割込発生前のタイマー値設定内容
            Call DispTimerValue()
            'Timer1を動作開始する
            Timer1.Enabled = True
        Else
            LblOpenStatus.Text = "オープンエラー"
            Call ErrProc("オープン")
        End If
    End Sub
    '
    '**********************************************************************
    '   ボードクローズコマンドボタン処理
    '**********************************************************************
    '
    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdClose.Click
        Dim cRet As Integer   'クローズ状態変数

        'Event解除
        If Dio_ResetEvent(ghBoard) = 0 Then
            ' A failure here is reported, but closing still goes ahead.
            Call ErrProc("Dio_ResetEvent")
        End If
        'Timer1停止
        Timer1.Enabled = False
        'ボードをクローズする
        cRet = Dio_Close(ghBoard)
        If cRet <> 0 Then
            LblOpenStatus.Text = "クローズしました。"
            'ボードハンドル変数初期化
            CmBdName.Enabled = True
            CmbSwNo.Enabled = True
            ' Cleared only on a successful close; after a close error ghBoard keeps the old
            ' handle.
            ghBoard = 0
            gDeviceID = 0
        Else
            LblOpenStatus.Text = "クローズエラー"
            Call ErrProc("クローズ")
        End If
    End Sub
    '
    '**********************************************************************
    '   タイマ０開始コマンドボタン処理
    '**********************************************************************
    '
    Private Sub Cmd_TimerStart0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_TimerStart0.Click
        'タイマー停止・開始
        If Dio_StartTimer(ghBoard, 0, 0) = 0 Then
            ' Timer 0 is started; a failure is only reported.
            Call ErrProc("Dio_StartTimer")
        End If
    End Sub
    '
    '**********************************************************************
    '   タイマ１開始コマンドボタン処理
    '**********************************************************************
    '
    Private Sub Cmd_TimerStart1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_TimerStart1.Click
        'タイマー停止・開始
        If Dio_StartTimer(ghBoard, 1, 0) = 0 Then
            Call ErrProc("Dio_StartTimer")
        End If
    End Sub
    '
    '**** Dio_ResetDeviceに対する処理 ****************************************
    '   タイマ設定
    '   割込モード設定
    '   メッセージ割込モード設定
    '   その他ユーザー処理
    '***************************************************************************
    Public Sub SetModePara()
        'イベント割込モードの指定
        If Dio_SetEventMsg(ghBoard, Me.Handle.ToInt32, 0) = 0 Then
            ' Passing this form's window handle is why WndProc watches for WM_INTRPT.
            Call ErrProc("Dio_SetEventMsg")
        End If

        'タイマ０の設定
        If Dio_SetTimer(ghBoard, 0, 2000, 1) = 0 Then
            ' Unit argument 1 matches index 1 of strUnit in DispTimerValue, so if read back
            ' unchanged this shows as 2000 ms, and timer 1 as 3000 ms.
            Call ErrProc("Dio_SetTimer")
        End If

        'タイマ１の設定
        If Dio_SetTimer(ghBoard, 1, 3000, 1) = 0 Then
            Call ErrProc("Dio_SetTimer")
        End If

        '割り込みの設定
        If Dio_SetIntrptMode(ghBoard, 48) = 0 Then
            Call ErrProc("Dio_SetIntrptMode")
        End If

        'タイマの選択
        If gDeviceID = ID_PD5206P Then
            ' Only boards opened as ID_PD5206P get this extra call, and the others skip it.
            If Dio_SetSmlOutTimer(ghBoard, 0) = 0 Then
                Call ErrProc("Dio_SetSmlOutTimer")
            End If
        End If
    End Sub
    '
    '**** タイマー値を表示 ****************************************************
    '
    Public Sub DispTimerValue()
        ' Each array has two elements indexed by timer number, 0 and 1.
        Dim Value(1), unit(1) As Integer    'タイマー値、タイマー単位格納域
        Dim strUnit(1) As String            'タイマー単位文字列

        ' The board's unit code indexes this array, so code 0 shows as μs and code 1 as ms.
        strUnit(0) = "μs"
        strUnit(1) = "ms"
        'タイマー値を読み込む
        'エラーの場合は処理を抜ける
        If Dio_GetTimer(ghBoard, 0, Value(0), unit(0)) = 0 Then
            Call ErrProc("Dio_GetTimer")
            ' Exiting here skips every label update, so one failed read leaves both timers' labels
            ' as they were.
            Exit Sub
        End If
        If Dio_GetTimer(ghBoard, 1, Value(1), unit(1)) = 0 Then
            Call ErrProc("Dio_GetTimer")
            Exit Sub
        End If
        Lbl_TimerValue0.Text = CStr(Value(0))
        Lbl_TimerValue1.Text = CStr(Value(1))
        Lbl_TimerUnit0.Text = strUnit(unit(0))
        Lbl_TimerUnit1.Text = strUnit(unit(1))
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Static arrays keep the last shown value and unit between ticks, so labels are rewritten
        ' only when a reading changes.
        Static OldTimerValue(1) As Integer
        Static OldUnit(1) As Integer
        Dim LongValue(1), Unit(1) As Integer
        Dim strUnit(1) As String
        Dim Tcnt As Short

        strUnit(0) = "μs"
        strUnit(1) = "ms"

        'タイマ０、タイマ１のタイマ値読み込み
        For Tcnt = 0 To 1
            ' Unlike the other Dio_ calls, a failed read here raises no message, and the labels
            ' keep their last values.
            If Dio_ReadCurrentTimer(ghBoard, Tcnt, LongValue(Tcnt), Unit(Tcnt)) <> 0 Then
                If OldTimerValue(Tcnt) <> LongValue(Tcnt) Then
                    ' Lbl_ExecTimerValue and Lbl_ExecTimerUnit are label arrays indexed by timer
                    ' number.
                    Lbl_ExecTimerValue(Tcnt).Text = CStr(LongValue(Tcnt))
                    OldTimerValue(Tcnt) = LongValue(Tcnt)
                End If
                If OldUnit(Tcnt) <> Unit(Tcnt) Then
                    Lbl_ExecTimerUnit(Tcnt).Text = strUnit(Unit(Tcnt))
                    OldUnit(Tcnt) = Unit(Tcnt)
                End If
            End If
        Next Tcnt
    End Sub

    '
    '**** 割込処理 ***********************************************************
    '   Dio_SetEventMsgにより設定されたウィンドウメッセージにより起動される
    '   InModeは割込要因を示す
    '**************************************************************************
    Public Sub Intrpt(ByVal hBoard As Integer, ByVal lParam As Integer)
        Dim IoData(1) As Integer        '入力変化情報格納域
        Dim InMode As Integer           '割込要因格納域
        Dim strOutMsg As String

        '割込要因読込み
        If Dio_ReadIntrpt(hBoard, InMode) = 0 Then
            ' Processing continues after an error, so the message box below is still shown.
            Call ErrProc("Dio_ReadIntrpt")
        End If
        If Dio_ReadInTransition(hBoard, IoData(0), IoData(1)) = 0 Then
            Call ErrProc("Dio_ReadInTransition")
        End If

        ' Values are shown in hexadecimal, so a cause value of 48 appears as 30h.
        strOutMsg = "割り込み発生！" & vbCr & vbCr _
                    & "割り込み要因 = " & Hex(InMode) & "h" & vbCr & vbCr _
                    & "入力変化情報 = " & Hex(IoData(0)) & "h, " & Hex(IoData(1)) & "h"

        '割込要因と入力変化情報の表示
        MsgBox(strOutMsg)
    End Sub
    '********************** ウインドウプロシージャフック処理 ********************
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only message WM_INTRPT goes to Intrpt, before the base handling. WParam is passed on as the
        ' board handle, so the interrupt is read from the board that raised it, not from ghBoard.
        If m.Msg = WM_INTRPT Then
            Call Intrpt(m.WParam.ToInt32, m.LParam.ToInt32)
        End If
        ' Base handling runs for every message, including WM_INTRPT, so normal form behaviour is
        ' kept.
        MyBase.WndProc(m)
    End Sub
    Public Sub ErrProc(ByRef ErrFunc As String)
        Dim lRet As Integer

        ' ErrProc reports whatever Dio_GetLastError holds when it is called, so callers invoke it
        ' straight after the failing call.
        lRet = Dio_GetLastError()
        MsgBox(ErrFunc & " エラー発生！　エラーコード = " & Hex(lRet) & " h", MsgBoxStyle.Exclamation)
    End Sub
End Class
End Namespace

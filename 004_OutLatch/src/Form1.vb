' A test panel for a digital-output board that opens the chosen board, writes 64-bit output
' patterns and runs simultaneous output set by command, external strobe or timer 1. CmdOpen_Click
' stores the handle and device ID in the shared fields, and every other handler works through
' them. Timer1_Tick then polls the check boxes and radio buttons and sends the board only the
' settings that have changed since the last send. CmdOutLatchTimer_Click starts timer 1 with
' notification sent to this form, so its interrupt arrives in WndProc. CmdClose_Click and
' Form1_Closed stop the Timer before closing the board.
Option Strict Off
Option Explicit On
Partial Friend Class Form1

	''' <summary>
	''' Board handle from Dio_Open. It is zero while no board is open, and every Dio_ call in the
	''' other handlers passes it.
	''' </summary>
	Public ghBoard As Integer
	Public gDeviceID As Short
	''' <summary>
	''' Last simultaneous-set command/strobe setting sent: 1 is on and 2 is off. Zero matches
	''' neither, so the next tick always sends the current check box state.
	''' </summary>
	Public gLatchCmd As Short
	''' <summary>
	''' Same scheme as gLatchCmd for the timer-driven simultaneous set. Only Timer1_Tick changes it,
	''' and only for the PD5206P.
	''' </summary>
	Public gLatchTimer As Short
	''' <summary>
	''' Last strobe edge sent: 1 is rising (RadioUpDir) and 2 is falling. Open and tick must keep
	''' this mapping in step.
	''' </summary>
	Public gBefOutStbDir As Short
	Public gBefLatchData1 As Integer
	Public gBefLatchData2 As Integer
	''' <summary>
	''' Last timer value and unit shown. Tick updates a label only when a read differs from these,
	''' so a first read of 0 leaves its label as it was.
	''' </summary>
	Public gBefRdTimer As Integer
	Public gBefRdTimerUnit As Integer
	'=========================================================================
	'
	'   機能概要：   Load 処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		LblOpenStatus.Text = "ボードをオープンして下さい。"
		
		' Index 3 maps to ID_PD5306P in CmdOpen_Click's Select Case, so the fourth board is
		' preselected.
		CmbBdName.SelectedIndex = 3
		CmbSwNo.SelectedIndex = 0
		
		RadioUpDir.Checked = True
		' Matches RadioUpDir being checked, so the first tick after open does not resend the
		' rising-edge setting.
		gBefOutStbDir = 1
		
		CmbTimer1.SelectedIndex = 2
		CmbTimer1Unit.SelectedIndex = 1
		
		gLatchCmd = 0
		gLatchTimer = 0
		gBefLatchData1 = 0
		gBefLatchData2 = 0
		gBefRdTimer = 0
		gBefRdTimerUnit = 0
		
		RadioSlct1.Checked = True
		
		' The action buttons stay disabled until CmdOpen_Click enables the ones the opened board
		' supports.
		CmdOutLatch.Enabled = False
		CmdOutLatchTimer.Enabled = False
		CmdOutWrite.Enabled = False
		
	End Sub
	
	''' <summary>
	''' Timer1 is stopped first so that no tick calls the board while Dio_CloseAll runs.
	''' </summary>
	Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
		'Timerの無効化
		Timer1.Enabled = False
		
		'全てのボードのクローズ
		Call Dio_CloseAll()
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   Openコマンドボタンが押された時の処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub CmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOpen.Click
		
		Dim wRet As Integer
		Dim wDeviceID, wSwitchNo As Short
		Dim wTmpHandle As Integer
		Dim wBdIndex As Short
		
		'コンボボックスで設定した、I/Oボードの名称（デバイスID）の取り出し
		wBdIndex = CmbBdName.SelectedIndex
		' An index outside 0 to 3 leaves wDeviceID at 0, which is still passed to Dio_Open.
		Select Case wBdIndex
			Case 0 : wDeviceID = ID_PD5006P 'PD5006P (&HA0C6)
			Case 1 : wDeviceID = ID_PD5106P 'PD5106P (&HA0C7)
			Case 2 : wDeviceID = ID_PD5206P 'PD5206P (&HA0C8)
			Case 3 : wDeviceID = ID_PD5306P 'PD5306P (&HA0C9)
		End Select
		
		'ボード番号（スイッチナンバー）の取り出し
		wSwitchNo = CmbSwNo.SelectedIndex
		
		wRet = Dio_Open(wDeviceID, wSwitchNo, -1, wTmpHandle)
		' Here the Dio_ calls report success with a nonzero return, and every check in this form
		' follows that rule.
		If (wRet <> 0) Then
			LblOpenStatus.Text = "オープンしました。"
			
			'PD5306Pの場合、全点出力にしておく
			If wDeviceID = ID_PD5306P Then
				' Passing -1 for both arguments sets every bit of each Integer. On failure the
				' board is closed at once and ghBoard is never assigned.
				wRet = Dio_SetIoDir(wTmpHandle, -1, -1)
				If wRet <> 0 Then
					MsgBox("全64点を出力にしました")
				Else
					Call ErrProc("出力設定")
					Call Dio_Close(wTmpHandle)
					LblOpenStatus.Text = "オープンエラー"
					Exit Sub
				End If
			End If
			
			'オープンGｌｏｂａｌ宣言
			ghBoard = wTmpHandle
			
			'デバイスIDの保存
			gDeviceID = wDeviceID
			
			'オープンやクローズをできないように
			CmbBdName.Enabled = False
			CmbSwNo.Enabled = False
			
			'変数の初期化
			gLatchCmd = 0
			gLatchTimer = 0
			gBefLatchData1 = 0
			gBefLatchData2 = 0
			gBefRdTimer = 0
			gBefRdTimerUnit = 0
			
			'外部ストローブ信号のパラメータ指定（ハードウェアに依存）
			If (RadioUpDir.Checked = True) Then
				wRet = Dio_SetStrobeDir(ghBoard, 0, 0)
				If wRet = 0 Then
					Call ErrProc("外部ストローブ信号変化設定")
				End If
				gBefOutStbDir = 1
			Else
				wRet = Dio_SetStrobeDir(ghBoard, 0, 1)
				If wRet = 0 Then
					Call ErrProc("外部ストローブ信号変化設定")
				End If
				gBefOutStbDir = 2
			End If
			
			'ボードの種類により表示内容を変更
			Select Case gDeviceID
				' The PD5106P and PD5306P get command/strobe latching only. CmdOutLatchTimer stays
				' disabled from Load or the last close.
				Case ID_PD5106P 'PD5106P
					'外部ストローブ信号と命令による出力同時セット有効
					CmdOutWrite.Enabled = True '出力データ設定フレーム有効
					CmdOutLatch.Enabled = True '出力同時セット実行フレーム有効
					CheckTimerOutLatch.Enabled = False 'タイマ１による出力同時セット有効チェックボックス無効
					CmbTimer1.Enabled = False 'タイマ１コンボボックス無効
					CmbTimer1Unit.Enabled = False 'タイマ１単位コンボボックス無効
					LpTimer1Exe.Enabled = False 'タイマ１経過表示ラベル無効
					LpTimer1Unit.Enabled = False 'タイマ１単位表示ラベル無効
					Timer1.Enabled = True 'Timerの有効化
				Case ID_PD5306P 'PD5306P
					'外部ストローブ信号と命令による出力同時セット有効
					CmdOutWrite.Enabled = True '出力データ設定フレーム有効
					CmdOutLatch.Enabled = True '出力同時セット実行フレーム有効
					CheckTimerOutLatch.Enabled = False 'タイマ１による出力同時セット有効チェックボックス無効
					CmbTimer1.Enabled = False 'タイマ１コンボボックス無効
					CmbTimer1Unit.Enabled = False 'タイマ１単位コンボボックス無効
					LpTimer1Exe.Enabled = False 'タイマ１経過表示ラベル無効
					LpTimer1Unit.Enabled = False 'タイマ１単位表示ラベル無効
					Timer1.Enabled = True 'Timerの有効化
				' Only the PD5206P enables the timer controls, matching the PD5206P-only timer
				' calls in Timer1_Tick and CmdClose_Click.
				Case ID_PD5206P 'PD5206P
					'外部ストローブ信号と命令による出力同時セット有効
					CmdOutWrite.Enabled = True '出力データ設定フレーム有効
					CmdOutLatch.Enabled = True '出力同時セット実行フレーム有効
					CmdOutLatchTimer.Enabled = True 'タイマ１実行ボタン有効
					CheckTimerOutLatch.Enabled = True 'タイマ１による出力同時セット有効チェックボックス有効
					CmbTimer1.Enabled = True 'タイマ１コンボボックス有効
					CmbTimer1Unit.Enabled = True 'タイマ１単位コンボボックス有効
					LpTimer1Exe.Enabled = True 'タイマ１経過表示ラベル有効
					LpTimer1Unit.Enabled = True 'タイマ１単位表示ラベル有効
					Timer1.Enabled = True 'Timerの有効化
				' The board stays open with the selection combos locked, no buttons enabled and
				' Timer1 off, so the user must press Close.
				Case ID_PD5006P 'PD5006P
					Call ErrProcEx("PD5006Pは入力64点の為、本サンプルは機能しません。クローズしてください")
			End Select
			
		Else
			LblOpenStatus.Text = "オープンエラー"
			
			'エラー時のメッセージ表示
			Call ErrProc("オープン")
		End If
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   Closeコマンドボタンが押された時の処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdClose.Click
		
		Dim wRet As Integer
		
		'Timerの無効化
		Timer1.Enabled = False
		
		'出力同時セット無効設定(OUTSTB、命令)
		wRet = Dio_SetSmlOutStbCmd(ghBoard, 0) '(0)：使用しない
		If wRet = 0 Then
			Call ErrProc("出力同時セット無効設定(OUTSTB、命令)")
		End If
		
		
		'デバイスIDがPD5206Pの場合
		If gDeviceID = ID_PD5206P Then
			'出力同時セット無効設定(タイマ)
			wRet = Dio_SetSmlOutTimer(ghBoard, 0) '(0)：使用しない
			If wRet = 0 Then
				Call ErrProc("出力同時セット無効設定(タイマ)")
			End If
		End If
		
		
		'ボードのクローズ
		wRet = Dio_Close(ghBoard)
		' If closing fails, ghBoard and the cached state are kept so Close can be retried, but
		' Timer1 stays stopped.
		If wRet <> 0 Then
			LblOpenStatus.Text = "クローズしました。"
			
			'オープンやクローズをできるように
			CmbBdName.Enabled = True
			CmbSwNo.Enabled = True
			
			'オープンGｌｏｂａｌ宣言
			ghBoard = 0
			
			'デバイスIDの保存
			gDeviceID = 0
			
			'変数の初期化
			gLatchCmd = 0
			gLatchTimer = 0
			gBefLatchData1 = 0
			gBefLatchData2 = 0
			gBefRdTimer = 0
			gBefRdTimerUnit = 0
			
			CmdOutLatch.Enabled = False '出力同時セット実行フレーム無効
			CmdOutLatchTimer.Enabled = False 'タイマ１実行ボタン無効
			CmdOutWrite.Enabled = False '出力データ設定フレーム無効
			
		Else
			LblOpenStatus.Text = "クローズエラー"
			
			'エラー時のメッセージ表示
			Call ErrProc("クローズ")
		End If
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   出力同時セット命令実行ボタンが押された時の処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub CmdOutLatch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOutLatch.Click
		
		Dim wRet As Integer
		
		'出力同時セット有効なら
		If CheckCmdOutLatch.CheckState = System.Windows.Forms.CheckState.Checked Then
			'出力同時セット命令の実行
			wRet = Dio_ExecSmlOut(ghBoard)
			If wRet = 0 Then
				Call ErrProc("出力同時セット命令の実行")
			End If
		Else
			Call ErrProcEx("OTSTB、命令による出力同時セットが、有効になっていません")
		End If
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   タイマー１実行ボタンが押された時の処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub CmdOutLatchTimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOutLatchTimer.Click
		
		Dim wRet As Integer
		
		'出力同時セット有効なら
		If CheckTimerOutLatch.CheckState = System.Windows.Forms.CheckState.Checked Then
			'タイマー１イベント通知パラメータ設定（通知先はこのフォームのハンドル）
			wRet = Dio_SetEventMsg(ghBoard, Me.Handle.ToInt32(), 0)
			If wRet = 0 Then
				Call ErrProc("Dio_SetEventFunc")
			End If
			
			'タイマー１パラメータ設定
			wRet = Dio_SetTimer(ghBoard, 1, CInt(CmbTimer1.Text), CmbTimer1Unit.SelectedIndex)
			If wRet = 0 Then
				Call ErrProc("Dio_SetTimer")
			End If
			
			'割り込み発生方法パラメータ設定(&H0020)
			wRet = Dio_SetIntrptMode(ghBoard, &H20)
			If wRet = 0 Then
				Call ErrProc("Dio_SetIntrptMode")
			End If
			
			'タイマー１動作開始
			wRet = Dio_StartTimer(ghBoard, 1, 0)
			If wRet = 0 Then
				Call ErrProc("Dio_StartTimer")
			End If
		Else
			Call ErrProcEx("タイマ１による出力同時セットが、有効になっていません")
		End If
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   出力値書込みボタンが押された時の処理
	'
	'   返り値 　：
	'
	'=========================================================================
	Private Sub CmdOutWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOutWrite.Click
		
		Dim wRet As Integer
		
		' Each pattern is two 32-bit words covering all 64 outputs. For example, &H55555555 puts
		' 0x55 on each of the eight 8-bit ports.
		If RadioSlct1.Checked = True Then
			'出力命令の実行
			wRet = Dio_Out_8Byte(ghBoard, 0, &HFFFFFFFF, &HFFFFFFFF)
			If wRet = 0 Then
				Call ErrProc("出力命令の実行")
			End If
		ElseIf RadioSlct2.Checked = True Then 
			'出力命令の実行
			wRet = Dio_Out_8Byte(ghBoard, 0, &H0, &H0)
			If wRet = 0 Then
				Call ErrProc("出力命令の実行")
			End If
		ElseIf RadioSlct3.Checked = True Then 
			'出力命令の実行（各ポート0x01）
			wRet = Dio_Out_8Byte(ghBoard, 0, &H1010101, &H1010101)
			If wRet = 0 Then
				Call ErrProc("出力命令の実行")
			End If
		ElseIf RadioSlct4.Checked = True Then 
			'出力命令の実行（各ポート0x55）
			wRet = Dio_Out_8Byte(ghBoard, 0, &H55555555, &H55555555)
			If wRet = 0 Then
				Call ErrProc("出力命令の実行")
			End If
		Else
			'出力命令の実行（各ポート0xAA）
			wRet = Dio_Out_8Byte(ghBoard, 0, &HAAAAAAAA, &HAAAAAAAA)
			If wRet = 0 Then
				Call ErrProc("出力命令の実行")
			End If
		End If
		
	End Sub
	
	'===================================================================================
	'
	'   機能概要：   Timerコントロールの発生イベント
	'
	'   返り値 　：   なし
	'
	'===================================================================================
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		Dim aTmData(2) As Integer
		Dim wRet As Integer
		Dim wStr As String
		
		'*****
		'出力同時セット命令が変化していれば
		If CheckCmdOutLatch.CheckState = System.Windows.Forms.CheckState.Checked Then
			'出力同時セット有効設定(OUTSTB、命令)
			If gLatchCmd <> 1 Then
				'出力同時セット有効設定(OUTSTB、命令)
				'(1)：使用する
				wRet = Dio_SetSmlOutStbCmd(ghBoard, 1)
				If wRet = 0 Then
					Call ErrProc("出力同時セット有効設定(OUTSTB、命令)")
				End If
				gLatchCmd = 1
			End If
		Else
			If gLatchCmd <> 2 Then
				'出力同時セット有効設定(OUTSTB、命令)
				'(0)：使用しない
				wRet = Dio_SetSmlOutStbCmd(ghBoard, 0)
				If wRet = 0 Then
					Call ErrProc("出力同時セット有効設定(INSTB、命令)")
				End If
				gLatchCmd = 2
			End If
		End If
		
		'デバイスIDがPD5206Pの場合
		If gDeviceID = ID_PD5206P Then
			'*****
			'タイマー１による出力同時セットが、有効になっていれば
			If CheckTimerOutLatch.CheckState = System.Windows.Forms.CheckState.Checked Then
				'出力同時セット有効設定(タイマ)
				If gLatchTimer <> 1 Then
					'出力同時セット有効設定(タイマ)
					'(1)：使用する
					wRet = Dio_SetSmlOutTimer(ghBoard, 1)
					If wRet = 0 Then
						Call ErrProc("出力同時セット有効設定(タイマ)")
					End If
					gLatchTimer = 1
				End If
			Else
				'出力同時セット有効設定(タイマ)
				If gLatchTimer <> 2 Then
					'出力同時セット有効設定(タイマ)
					'(0)：使用しない
					wRet = Dio_SetSmlOutTimer(ghBoard, 0)
					If wRet = 0 Then
						Call ErrProc("出力同時セット有効設定(タイマ)")
					End If
					gLatchTimer = 2
				End If
			End If
		End If
		
		'*****
		'外部ストローブ信号変化方向が変化していれば
		If RadioUpDir.Checked = True Then
			'立ち上がり変化設定
			If gBefOutStbDir <> 1 Then
				'外部ストローブ信号変化設定（ハードウェアに依存）
				wRet = Dio_SetStrobeDir(ghBoard, 0, 0)
				If wRet = 0 Then
					Call ErrProc("外部ストローブ信号変化設定")
				End If
				gBefOutStbDir = 1
			End If
		Else
			'立ち下がり変化設定
			If gBefOutStbDir <> 2 Then
				'外部ストローブ信号のパラメータ指定（ハードウェアに依存）
				wRet = Dio_SetStrobeDir(ghBoard, 0, 1)
				If wRet = 0 Then
					Call ErrProc("外部ストローブ信号変化設定")
				End If
				gBefOutStbDir = 2
			End If
		End If
		
		'*****
		'動作タイマーを読み出し
		wRet = Dio_ReadCurrentTimer(ghBoard, 1, aTmData(0), aTmData(1))
		If wRet = 0 Then
			Call ErrProc("動作タイマ値読み出し")
		Else
			'動作タイマ値が変化していれば
			If aTmData(0) <> gBefRdTimer Then
				LpTimer1Exe.Text = CStr(aTmData(0))
				gBefRdTimer = aTmData(0)
			End If
			
			'動作タイマ単位が変化していれば
			If aTmData(1) <> gBefRdTimerUnit Then
				'表示単位設定
				If aTmData(1) Then
					wStr = "ms"
				Else
					wStr = "μs"
				End If
				LpTimer1Unit.Text = wStr
				
				'動作タイマーが変化した場合
				gBefRdTimerUnit = aTmData(1)
			End If
		End If
		
	End Sub
	
	'=========================================================================
	'
	'   機能概要：   Windowsメッセージをフックし、指定したメッセージが発生した際に、
	'   　　　　　   メッセージボックスを表示する
	'
	'   返り値 　：
	'
	'=========================================================================
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Dim stData As Integer
		' The message's WParam is passed as the first argument of Dio_ReadIntrpt, and stData
		' receives the status bits. A failed read shows nothing.
		If m.Msg = WM_INTRPT Then
			If Dio_ReadIntrpt(m.WParam.ToInt32(), stData) <> 0 Then
				If (stData And &H20) <> 0 Then
					'割り込み発生要因がタイマ１の場合
					MsgBox("タイマ１で割り込みが発生しました")
				End If
			End If
		End If
		' Always called, so the form still handles every message, including WM_INTRPT.
		MyBase.WndProc(m)
	End Sub
	
#Region "デフォルトインスタンス"
    ''' <summary>
    ''' Holds the form returned by DefInstance. It is filled by the constructor or lazily by the
    ''' getter.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
    <System.STAThread()> _
    Public Overloads Shared Sub Main()
        ' Main builds its own Form1. The constructor sees that the entry point belongs to this
        ' type and registers that form as the default instance.
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()
        ' Only the first instance is registered. Later instances leave the stored one alone unless
        ' it is Nothing.
        If m_vb6FormDefInstance Is Nothing Then
            ' True only while the DefInstance getter is constructing, so that form registers
            ' itself without the entry-point check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try 
                    'おそらく、他のフォームの VB6 のデフォルトフォームインスタンスの参照は
                    '構造化を促進するため上記のフォーム参照に置き換えられます。
                    'Form1.DefInstance を Form1 に置き換えて下さい。
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        '
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As Form1
        Get
            ' A disposed form, such as one already closed, is replaced with a new one, so callers
            ' never receive a disposed instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            ' Assigning Nothing makes the next Get create a fresh form.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region 
End Class

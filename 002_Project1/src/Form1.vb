Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Partial Class Form1
	Inherits System.Windows.Forms.Form
	Public Sub New()
		MyBase.New()
		' A form built through DefInstance registers itself here; otherwise only the first
		' instance of the start-up form becomes the default.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any failure while reading the entry point is swallowed, which leaves no
				' default instance instead of stopping construction.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then m_vb6FormDefInstance = Me
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean
	<STAThread()> Public Shared Sub Main()
		' Form1 declares Main, so this instance passes the entry-point check in the
		' constructor and becomes DefInstance.
		Application.Run(New Form1)
	End Sub
	Public Shared Property DefInstance() As Form1
		Get
			' A closed form is disposed, so a new one is built rather than returning the
			' disposed instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is set just around New so that the constructor registers exactly
				' this instance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	''' <summary>
	''' Zero in both fields means no board is open, and the close handler restores that state.
	''' </summary>
	Public ghBoard As Integer
	Public gDeviceID As Short

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'// Open 前メッセージの表示  
		LblOpenStatus.Text = "ボードをオープンして下さい。"

		'// Combo Box の初期値設定   
		CmBdName.SelectedIndex = 3
		CmbSwNo.SelectedIndex = 0
		CmbPortNo_1Byte.SelectedIndex = 0
		CmbPortNo_2Byte.SelectedIndex = 0
		CmbPortNo_4Byte.SelectedIndex = 0
		CmbPortNo_8Byte.SelectedIndex = 0
		CmbPortNo_nByte(0).SelectedIndex = 0
		' By default one multi-byte read covers ports 0, 4 and 7.
		CmbPortNo_nByte(1).SelectedIndex = 4
		CmbPortNo_nByte(2).SelectedIndex = 7
		CmbSigNo_1Bit.SelectedIndex = 0
		' List index n stands for "SN" followed by n \ 8 and n Mod 8, so 1 is SN01, 24 is SN30
		' and 63 is SN77.
		CmbSigNo_nBit(0).SelectedIndex = 1
		CmbSigNo_nBit(1).SelectedIndex = 24
		CmbSigNo_nBit(2).SelectedIndex = 63

	End Sub
	'//------------------------------------------------------- Form } //

	Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

		'// Close All Boards  
		Call Dio_CloseAll()

	End Sub

	'********************************************************************
	'// 【関数名】  CmdOpen_Click                                        //
	'// 【機能】    ボードのオープン                                     //
	'// 【引数】    なし                                                 //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    オープンに成功すると、ボードハンドルがghBoardに返る  //
	'********************************************************************
	Private Sub CmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOpen.Click


		Dim Errstat As Integer
		Dim DeviceID As Short
		Dim BdHandle As Integer
		Dim SwNo As Short


		' The list holds "0" to "15" in order, so the index equals the switch number.
		SwNo = CmbSwNo.SelectedIndex      '// スイッチ番号の設定

		'// Device Name の選択 {  
		Select Case CmBdName.SelectedIndex
			Case 0
				DeviceID = ID_PD5006P      '// PD5006P
			Case 1
				DeviceID = ID_PD5106P      '// PD5106P
			Case 2
				DeviceID = ID_PD5206P      '// PD5206P
			Case 3
				DeviceID = ID_PD5306P      '// PD5306P
		End Select
		'// Device Name の選択 }  

		Errstat = Dio_Open(DeviceID, SwNo, 0, BdHandle)      '// ボードのオープン  

		'// オープンエラー {  
		If (Errstat = 0) Then
			' A zero return is the failure value for every Dio call in this form, and any
			' other value counts as success.
			LblOpenStatus.Text = "オープンエラー"
			ErrProc("オープン")
		Else
			'// オープン成功 {  
			LblOpenStatus.Text = "オープンしました。"
			' The handle and device ID are stored before SetModePara, which reads both. The
			' board and switch lists stay locked until a close succeeds.
			ghBoard = BdHandle
			gDeviceID = DeviceID
			CmBdName.Enabled = False
			CmbSwNo.Enabled = False

			Call SetModePara()  '// Dio mode parameter
			'// オープン成功 }  
		End If
		'// オープンエラー }  

	End Sub
	'//------------------------------------------------------- Open }  

	'********************************************************************
	'// 【関数名】  CmdClose_Click                                       //
	'// 【機能】    ボードのクローズ                                     //
	'// 【引数】    なし                                                 //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdClose.Click

		Dim Errstat As Integer


		'// ボードのクローズ  
		Errstat = Dio_Close(ghBoard)

		'// クローズエラー {  
		If (Errstat = 0) Then
			LblOpenStatus.Text = "クローズエラー"
			ErrProc("クローズ")
		Else
			'// クローズ成功 {  
			LblOpenStatus.Text = "クローズしました。"
			CmBdName.Enabled = True
			CmbSwNo.Enabled = True

			' gDeviceID must be cleared before IoDirOptEnabled so that the direction buttons
			' end up disabled.
			ghBoard = 0
			gDeviceID = 0
			Call IoDirOptEnabled()
			'// クローズ成功 }  
		End If
		'// クローズエラー }  

	End Sub

	'// [管理番号：Div4] ポート番号指定の入力値・出力値読み出し 1Byte}  
	'********************************************************************
	'// 【関数名】  Cmd_In_1Byte_Click                                   //
	'// 【機能】    Ｉ／Ｏ ポート番号指定入力 (１ＢｙｔｅＩ／Ｏ)         //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_1Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_1Byte.Click
		Dim Data As Integer
		Dim Errstat As Integer


		'// 1Byte 入力  
		Errstat = Dio_In_1Byte(ghBoard, CmbPortNo_1Byte.SelectedIndex, Data)

		' Hex adds no leading zeros and shows a negative Integer as eight digits, so 5 shows
		' as "5" and -1 as "FFFFFFFF".
		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_1Byte")
		Else
			'// 読み出しデータを表示 {  
			Data_1Byte.Text = Hex(Data)
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_2Byte_Click                                   //
	'// 【機能】    Ｉ／Ｏ ポート番号指定入力 (２ＢｙｔｅＩ／Ｏ)         //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_2Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_2Byte.Click
		Dim Data As Integer
		Dim Errstat As Integer


		'// 2Byte 入力  
		Errstat = Dio_In_2Byte(ghBoard, CmbPortNo_2Byte.SelectedIndex, Data)

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_2Byte")
		Else
			'// 読み出しデータを表示 {  
			Data_2Byte.Text = Hex(Data)
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_4Byte_Click                                   //
	'// 【機能】    Ｉ／Ｏ ポート番号指定入力 (４ＢｙｔｅＩ／Ｏ)         //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_4Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_4Byte.Click
		Dim Data As Integer
		Dim Errstat As Integer


		'// 4Byte 入力  
		Errstat = Dio_In_4Byte(ghBoard, CmbPortNo_4Byte.SelectedIndex, Data)

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_4Byte")
		Else
			'// 読み出しデータを表示 {  
			Data_4Byte.Text = Hex(Data)
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_8Byte_Click                                   //
	'// 【機能】    Ｉ／Ｏ ポート番号指定入力 (８ＢｙｔｅＩ／Ｏ)         //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_8Byte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_8Byte.Click
		Dim Errstat As Integer
		' The eight bytes come back as two 32-bit halves, each shown in its own label.
		Dim Data(1) As Integer


		'// 8Byte 入力  
		Errstat = Dio_In_8Byte(ghBoard, CmbPortNo_8Byte.SelectedIndex, Data(0), Data(1))

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_8Byte")
		Else
			'// 読み出しデータを表示 {  
			Data_8Byte(0).Text = Hex(Data(0))
			Data_8Byte(1).Text = Hex(Data(1))
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_nByte_Click                                   //
	'// 【機能】    Ｉ／Ｏ ポート番号指定入力 (nＢｙｔｅＩ／Ｏ)         //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_nByte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_nByte.Click
		Dim Index As Short
		' Only the first element of each array and the count 3 are passed. The array sizes,
		' the count and both loops must change together.
		Dim Data(2) As Integer
		Dim InPort(2) As Integer
		Dim Errstat As Integer


		'// Combo Box より、選択されているポート番号を取得する  
		For Index = 0 To 2
			' Item uses the index given by SetIndex in the designer, not the control's
			' position on the form.
			InPort(Index) = CmbPortNo_nByte.Item(Index).SelectedIndex
		Next Index

		'// Nバイト入力  
		Errstat = Dio_In_nByte(ghBoard, 3, InPort(0), Data(0))

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_nByte")
		Else
			'// 読み出しデータを表示 {  
			For Index = 0 To 2
				Data_nByte(Index).Text = Hex(Data(Index))
			Next Index
		End If


	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_1Bit_Click                                    //
	'// 【機能】    Ｉ／Ｏ 信号番号指定入力 (１ＢｉｔＩ／Ｏ)            //
	'// 【引数】    eventSender：Picture  イベントの発生したコントロール//
	'//             eventArgs :EventArgs  イベントが発生した時の状況    //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_1Bit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_1Bit.Click
		Dim Data As Integer
		Dim Errstat As Integer


		'// 1Bit 入力  
		Errstat = Dio_In_1Bit(ghBoard, CmbSigNo_1Bit.SelectedIndex, Data)

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_1Bit")
		Else
			'// 読み出しデータを表示 {  
			Data_1Bit.Text = Hex(Data)
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  Cmd_In_nBit_Click                                    //
	'// 【機能】    Ｉ／Ｏ 信号番号指定入力 (ｎＢｉｔＩ／Ｏ)            //
	'// 【引数】    eventSender　：Picture　イベントの発生したコントロール//
	'//             eventArgs　　：EventArgs　イベントが発生した時の状況//
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub Cmd_In_nBit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_In_nBit.Click
		Dim Index As Short
		Dim Errstat As Integer
		Dim Data(2) As Integer
		Dim InSignal(2) As Integer


		'// Combo Box より、選択されている信号番号を取得する  
		For Index = 0 To 2
			InSignal(Index) = CmbSigNo_nBit.Item(Index).SelectedIndex
		Next Index


		'// nBitデータの入力  
		Errstat = Dio_In_nBit(ghBoard, 3, InSignal(0), Data(0))

		If (Errstat = 0) Then
			'// FUNC_ERROR の場合 {  
			ErrProc("Dio_In_nBit")
		Else
			'// 読み出しデータを表示 {  
			For Index = 0 To 2
				Data_nBit(Index).Text = Hex(Data(Index))
			Next Index
		End If

	End Sub


	'********************************************************************
	'// 【関数名】  OptIoDir_CheckedChanged                              //
	'// 【機能】    入力／出力の設定（PD5306Pのみ）                      //
	'// 【引数】    eventSender  ：Picture  イベントの発生した           //
	'//                                                  コントロール    //
	'//             eventArgs    ：EventArgs   イベントが発生した時の状況//
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Private Sub OptIoDir_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptIoDir.CheckedChanged

		Dim Index As Short
		Dim Data(1) As Integer
		Dim Errstat As Integer


		'// Boardに応じて処理を分ける {  
		If (CBool(eventSender.Checked)) Then
			' CheckedChanged fires for the button losing the check too, and the Checked test
			' keeps only the newly chosen one. That test is late-bound on Object, which needs
			' Option Strict Off. GetIndex returns the designer index, 0 to 4.
			Index = Me.OptIoDir.GetIndex(eventSender)

			' On other boards the selection is ignored, and IoDirOptEnabled keeps the buttons
			' disabled for them.
			If (gDeviceID = ID_PD5306P) Then


				' Data(0) covers ports 0 to 3 and Data(1) covers ports 4 to 7, one byte per
				' port with the lowest port in the low byte, and a set bit makes that signal
				' an output. For example, &HFF00FF00 sets bytes 1 and 3, so ports 1, 3, 5 and
				' 7 become outputs, and &H80808080 sets bit 7 of every byte.
				Select Case Index
					Case 0
						Data(0) = 0
						Data(1) = 0
						'// 全点入力信号にする  
					Case 1
						Data(0) = &HFFFFFFFF
						Data(1) = &HFFFFFFFF
						'// 全点出力信号にする  
					Case 2
						Data(0) = &HFFFFFFFF
						Data(1) = 0
						'// ポート0～3を出力信号、ポート4～7を入力信号にする  
					Case 3
						Data(0) = &HFF00FF00
						Data(1) = &HFF00FF00
						'// ポート0,2,4,6を入力信号、ポート1,3,5,7を出力信号にする  
					Case 4
						Data(0) = &H80808080
						Data(1) = &H80808080
						'// 全ポートのSNx7信号を出力信号、その他の信号を入力信号にする  
				End Select

				Errstat = Dio_SetIoDir(ghBoard, Data(0), Data(1))

				If (Errstat = 0) Then
					'// FUNC_ERROR の場合 {  
					ErrProc("Dio_SetIoDir")
				End If

			End If

		End If
		'// Boardに応じて処理を分ける }  

	End Sub


	'********************************************************************
	'// 【関数名】  SetModePara                                          //
	'// 【機能】    Dioのモードパラメータの設定                          //
	'// 【引数】    なし                                                 //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Public Sub SetModePara()
		Dim Errstat As Integer


		' This runs first so the direction buttons match the newly opened board before one is
		' checked.
		Call IoDirOptEnabled()    '// 入力／出力の指定の表示制御

		'// PD5306Pの場合  
		If (gDeviceID = ID_PD5306P) Then
			' Checking this button raises OptIoDir_CheckedChanged, which already sends 0, 0.
			' The explicit call below covers a button that is already checked, where no event
			' fires.
			OptIoDir.Item(0).Checked = True  '// 全点入力信号にする(初期選択状態)  
			Errstat = Dio_SetIoDir(ghBoard, 0, 0)
			' A failure is only reported, and the remaining settings are still sent.
			If (Errstat = 0) Then
				ErrProc("Dio_SetIoDir")
			End If
		End If


		'// 入力論理の設定: [Interactive] True-High にする（初期選択状態）  
		Errstat = Dio_SetInputLogic(ghBoard, 0, 0)
		If (Errstat = 0) Then
			ErrProc("Dio_SetInputLogic")
		End If

		'// 入力フィルタのタイミング設定: [Interactive] T1:70[us], T2:100[us], T3:140[us] にする（初期選択状態）  
		Errstat = Dio_SetFilterTime(ghBoard, 7, 10, 14)
		' The filter times above are in 10 us steps, so 7 gives 70 us, 10 gives 100 us and 14
		' gives 140 us.
		If (Errstat = 0) Then
			ErrProc("Dio_SetFilterTime")
		End If

		'// 入力フィルタ値の設定:  
		Errstat = Dio_SetInputFilter(ghBoard, &H55555555)
		If (Errstat = 0) Then
			ErrProc("Dio_SetInputFilter")
		End If


	End Sub

	'********************************************************************
	'// 【関数名】  IoDirOptEnabled                                   //
	'// 【機能】    入力／出力の指定（選択項目の表示制御）               //
	'// 【引数】    なし                                                 //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Public Sub IoDirOptEnabled()

		Dim Index As Short

		'// Boardに応じて処理を分ける {  
		If (gDeviceID = ID_PD5306P) Then
			'// PD5306Pの場合 {  
			For Index = 0 To 4
				'// イネーブル {  
				OptIoDir.Item(Index).Enabled = True
			Next Index
		Else
			'// PD5306P以外の場合 {  
			For Index = 0 To 4
				'// 不能 {  
				OptIoDir.Item(Index).Enabled = False
			Next Index
		End If
		'// Boardに応じて処理を分ける }  

	End Sub


	'// [管理番号：Div4] ポート番号指定の入力値・出力値読み出し }  


	'********************************************************************
	'// 【関数名】  ErrProc                                              //
	'// 【機能】    関数エラー発生時の処理                               //
	'// 【引数】    ErrFunc   ：エラーが発生した関数                     //
	'// 【戻り値】  なし                                                 //
	'// 【備考】    なし                                                 //
	'********************************************************************
	Public Sub ErrProc(ByRef ErrFunc As String)
		' The code is read before anything else so it still belongs to the failed call, so no
		' other Dio call should come ahead of it.
		Dim ErrCode As Integer


		'// エラーコードの取得 {  
		ErrCode = Dio_GetLastError()

		'// エラーメッセージの表示 {  
		MsgBox(ErrFunc & " エラー発生！　エラーコード = " & Hex(ErrCode) & " h", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)

	End Sub
End Class

/*
 * Drives a PD5000P-series digital I/O board from a single window. Open maps the two combo boxes to
 * a device ID and switch number and opens the board into the static handle m_hBoard. It then sets
 * up two one-shot timers and the interrupt sources in SetModePara, shows the stored timer
 * settings, and starts a polling timer. TimerJob_Tick reads each timer's running count into
 * labels. IntrptFunc, registered as the board's event function, reads the interrupt cause and
 * input-change data and shows them through Invoke. Close undoes these settings, stops both timers,
 * closes the handle and clears the display; every handler uses whatever handle Open last stored.
 */
namespace interrupt
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using Pd5000pWrap;

	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label label14;
		/// <summary>
		/// 必要なコンポーネント デザイナ変数です。
		/// </summary>
		private System.ComponentModel.IContainer components = null;
		/// <summary>
		/// OpenButton_Click turns this box's selected index into a device ID, so its item order
		/// must match that method's ID table.
		/// </summary>
		private System.Windows.Forms.ComboBox BoardKind;
		private System.Windows.Forms.ComboBox SwitchKind;
		private System.Windows.Forms.Button OpenButton;
		private System.Windows.Forms.Button CloseButton;
		private System.Windows.Forms.Label ReadTimer1Unit;
		private System.Windows.Forms.Label ReadTimer1Timer;
		private System.Windows.Forms.Label SetTimer1Unit;
		private System.Windows.Forms.Label SetTimer1Timer;
		private System.Windows.Forms.Label ReadTimer0Unit;
		private System.Windows.Forms.Label ReadTimer0Timer;
		private System.Windows.Forms.Label SetTimer0Unit;
		private System.Windows.Forms.Label SetTimer0Timer;
		private System.Windows.Forms.Button Timer1ExeButton;
		private System.Windows.Forms.Button Timer0ExeButton;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.Label label15;
		/// <summary>
		/// No Interval is set, so it ticks at the WinForms Timer default of 100 ms; Open starts it
		/// and Close disposes it.
		/// </summary>
		private System.Windows.Forms.Timer TimerJob;
		private System.Windows.Forms.Label BoardMsg;

		// ハンドル変数
		static int m_hBoard = 0;

		// デバイスＩＤ
		static ushort m_devid = 0;
	
		// スイッチ番号
		static ushort m_swno = 0;

		// 前回読み出し値
		static UInt32[] LastTimerValue = new uint[2];
		/// <summary>
		/// Caches the last count and unit index read for each timer (index 0 for timer 0, 1 for
		/// timer 1), so a tick rewrites only labels that changed; units start at 2, which matches
		/// neither valid index 0 nor 1, so the first successful read always fills the unit label.
		/// </summary>
		static UInt32[] LastTimerUnit = new uint[2];

		// メッセージ表示用デリゲート
		private delegate void MessageDelegate(string Str);

		public Form1()
		{
			//
			// Windows フォーム デザイナ サポートに必須です。
			//
			InitializeComponent();

			// Index 3 selects PD5306P and index 0 selects switch "0" as the defaults.
			BoardKind.SelectedIndex = 3;
			SwitchKind.SelectedIndex = 0;
			LastTimerValue[0] = 0;
			LastTimerValue[1] = 0;
			LastTimerUnit[0] = 2;
			LastTimerUnit[1] = 2;

			this.BoardMsg.Text = "ボードをオープンして下さい。";
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// The board closes with the window, so no interrupt reaches a disposed form.
				Pd5000pWrap.PD5000P.Dio_Close(m_hBoard);
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows フォーム デザイナ生成コード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。
		/// このメソッドの内容をコード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.OpenButton = new System.Windows.Forms.Button();
			this.CloseButton = new System.Windows.Forms.Button();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.label14 = new System.Windows.Forms.Label();
			this.label13 = new System.Windows.Forms.Label();
			this.Timer1ExeButton = new System.Windows.Forms.Button();
			this.ReadTimer1Unit = new System.Windows.Forms.Label();
			this.ReadTimer1Timer = new System.Windows.Forms.Label();
			this.SetTimer1Unit = new System.Windows.Forms.Label();
			this.SetTimer1Timer = new System.Windows.Forms.Label();
			this.label8 = new System.Windows.Forms.Label();
			this.Timer0ExeButton = new System.Windows.Forms.Button();
			this.ReadTimer0Unit = new System.Windows.Forms.Label();
			this.ReadTimer0Timer = new System.Windows.Forms.Label();
			this.SetTimer0Unit = new System.Windows.Forms.Label();
			this.SetTimer0Timer = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.BoardKind = new System.Windows.Forms.ComboBox();
			this.SwitchKind = new System.Windows.Forms.ComboBox();
			this.BoardMsg = new System.Windows.Forms.Label();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.label15 = new System.Windows.Forms.Label();
			this.TimerJob = new System.Windows.Forms.Timer(this.components);
			this.groupBox1.SuspendLayout();
			this.groupBox2.SuspendLayout();
			this.SuspendLayout();
			// 
			// OpenButton
			// 
			this.OpenButton.Name = "OpenButton";
			this.OpenButton.Location = new System.Drawing.Point(256, 24);
			this.OpenButton.Size = new System.Drawing.Size(64, 24);
			this.OpenButton.TabIndex = 2;
			this.OpenButton.Text = "Open";
			this.OpenButton.Click += new System.EventHandler(this.OpenButton_Click);
			// 
			// CloseButton
			// 
			this.CloseButton.Name = "CloseButton";
			this.CloseButton.Location = new System.Drawing.Point(344, 24);
			this.CloseButton.Size = new System.Drawing.Size(72, 24);
			this.CloseButton.TabIndex = 3;
			this.CloseButton.Text = "Close";
			this.CloseButton.Click += new System.EventHandler(this.CloseButton_Click);
			// 
			// groupBox1
			// 
			this.groupBox1.Controls.Add(this.label14);
			this.groupBox1.Controls.Add(this.label13);
			this.groupBox1.Controls.Add(this.Timer1ExeButton);
			this.groupBox1.Controls.Add(this.ReadTimer1Unit);
			this.groupBox1.Controls.Add(this.ReadTimer1Timer);
			this.groupBox1.Controls.Add(this.SetTimer1Unit);
			this.groupBox1.Controls.Add(this.SetTimer1Timer);
			this.groupBox1.Controls.Add(this.label8);
			this.groupBox1.Controls.Add(this.Timer0ExeButton);
			this.groupBox1.Controls.Add(this.ReadTimer0Unit);
			this.groupBox1.Controls.Add(this.ReadTimer0Timer);
			this.groupBox1.Controls.Add(this.SetTimer0Unit);
			this.groupBox1.Controls.Add(this.SetTimer0Timer);
			this.groupBox1.Controls.Add(this.label3);
			this.groupBox1.Location = new System.Drawing.Point(24, 96);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(456, 120);
			this.groupBox1.TabIndex = 4;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "タイマ";
			// 
			// label14
			// 
			this.label14.Location = new System.Drawing.Point(208, 16);
			this.label14.Name = "label14";
			this.label14.Size = new System.Drawing.Size(136, 24);
			this.label14.TabIndex = 13;
			this.label14.Text = "動作タイマ値読み出し";
			// 
			// label13
			// 
			this.label13.Location = new System.Drawing.Point(72, 16);
			this.label13.Name = "label13";
			this.label13.Size = new System.Drawing.Size(120, 24);
			this.label13.TabIndex = 12;
			this.label13.Text = "タイマ値設定内容";
			// 
			// Timer1ExeButton
			// 
			this.Timer1ExeButton.Name = "Timer1ExeButton";
			this.Timer1ExeButton.Location = new System.Drawing.Point(360, 80);
			this.Timer1ExeButton.Size = new System.Drawing.Size(72, 24);
			this.Timer1ExeButton.TabIndex = 11;
			this.Timer1ExeButton.Text = "タイマ１開始";
			this.Timer1ExeButton.Click += new System.EventHandler(this.Timer1ExeButton_Click);
			// 
			// ReadTimer1Unit
			// 
			this.ReadTimer1Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.ReadTimer1Unit.Location = new System.Drawing.Point(288, 80);
			this.ReadTimer1Unit.Name = "ReadTimer1Unit";
			this.ReadTimer1Unit.Size = new System.Drawing.Size(56, 24);
			this.ReadTimer1Unit.TabIndex = 10;
			this.ReadTimer1Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// ReadTimer1Timer
			// 
			this.ReadTimer1Timer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.ReadTimer1Timer.Location = new System.Drawing.Point(208, 80);
			this.ReadTimer1Timer.Name = "ReadTimer1Timer";
			this.ReadTimer1Timer.Size = new System.Drawing.Size(80, 24);
			this.ReadTimer1Timer.TabIndex = 9;
			this.ReadTimer1Timer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// SetTimer1Unit
			// 
			this.SetTimer1Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.SetTimer1Unit.Location = new System.Drawing.Point(144, 80);
			this.SetTimer1Unit.Name = "SetTimer1Unit";
			this.SetTimer1Unit.Size = new System.Drawing.Size(48, 24);
			this.SetTimer1Unit.TabIndex = 8;
			this.SetTimer1Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// SetTimer1Timer
			// 
			this.SetTimer1Timer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.SetTimer1Timer.Location = new System.Drawing.Point(72, 80);
			this.SetTimer1Timer.Name = "SetTimer1Timer";
			this.SetTimer1Timer.Size = new System.Drawing.Size(72, 24);
			this.SetTimer1Timer.TabIndex = 7;
			this.SetTimer1Timer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// label8
			// 
			this.label8.Location = new System.Drawing.Point(24, 88);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(40, 24);
			this.label8.TabIndex = 6;
			this.label8.Text = "タイマ１";
			// 
			// Timer0ExeButton
			// 
			this.Timer0ExeButton.Name = "Timer0ExeButton";
			this.Timer0ExeButton.Location = new System.Drawing.Point(360, 40);
			this.Timer0ExeButton.Size = new System.Drawing.Size(72, 24);
			this.Timer0ExeButton.TabIndex = 5;
			this.Timer0ExeButton.Text = "タイマ０開始";
			this.Timer0ExeButton.Click += new System.EventHandler(this.Timer0ExeButton_Click);
			// 
			// ReadTimer0Unit
			// 
			this.ReadTimer0Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.ReadTimer0Unit.Location = new System.Drawing.Point(288, 40);
			this.ReadTimer0Unit.Name = "ReadTimer0Unit";
			this.ReadTimer0Unit.Size = new System.Drawing.Size(56, 24);
			this.ReadTimer0Unit.TabIndex = 4;
			this.ReadTimer0Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// ReadTimer0Timer
			// 
			this.ReadTimer0Timer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.ReadTimer0Timer.Location = new System.Drawing.Point(208, 40);
			this.ReadTimer0Timer.Name = "ReadTimer0Timer";
			this.ReadTimer0Timer.Size = new System.Drawing.Size(80, 24);
			this.ReadTimer0Timer.TabIndex = 3;
			this.ReadTimer0Timer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// SetTimer0Unit
			// 
			this.SetTimer0Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.SetTimer0Unit.Location = new System.Drawing.Point(144, 40);
			this.SetTimer0Unit.Name = "SetTimer0Unit";
			this.SetTimer0Unit.Size = new System.Drawing.Size(48, 24);
			this.SetTimer0Unit.TabIndex = 2;
			this.SetTimer0Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// SetTimer0Timer
			// 
			this.SetTimer0Timer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.SetTimer0Timer.Location = new System.Drawing.Point(72, 40);
			this.SetTimer0Timer.Name = "SetTimer0Timer";
			this.SetTimer0Timer.Size = new System.Drawing.Size(72, 24);
			this.SetTimer0Timer.TabIndex = 1;
			this.SetTimer0Timer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(24, 48);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(48, 24);
			this.label3.TabIndex = 0;
			this.label3.Text = "タイマ０";
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(24, 8);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(96, 16);
			this.label1.TabIndex = 6;
			this.label1.Text = "ポート名";
			this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(136, 8);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(88, 16);
			this.label2.TabIndex = 7;
			this.label2.Text = "スイッチ番号";
			this.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// BoardKind
			// 
			this.BoardKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.BoardKind.Items.AddRange(new object[] {
														   "PD5006P",
														   "PD5106P",
														   "PD5206P",
														   "PD5306P"});
			this.BoardKind.Location = new System.Drawing.Point(32, 24);
			this.BoardKind.Name = "BoardKind";
			this.BoardKind.Size = new System.Drawing.Size(80, 20);
			this.BoardKind.TabIndex = 8;
			// 
			// SwitchKind
			// 
			this.SwitchKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.SwitchKind.Items.AddRange(new object[] {
															"0",
															"1",
															"2",
															"3",
															"4",
															"5",
															"6",
															"7",
															"8",
															"9",
															"10",
															"11",
															"12",
															"13",
															"14",
															"15"});
			this.SwitchKind.Location = new System.Drawing.Point(144, 24);
			this.SwitchKind.Name = "SwitchKind";
			this.SwitchKind.Size = new System.Drawing.Size(72, 20);
			this.SwitchKind.TabIndex = 9;
			// 
			// BoardMsg
			// 
			this.BoardMsg.Location = new System.Drawing.Point(24, 64);
			this.BoardMsg.Name = "BoardMsg";
			this.BoardMsg.Size = new System.Drawing.Size(488, 24);
			this.BoardMsg.TabIndex = 10;
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.Add(this.label15);
			this.groupBox2.Location = new System.Drawing.Point(24, 232);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(456, 72);
			this.groupBox2.TabIndex = 5;
			this.groupBox2.TabStop = false;
			// 
			// label15
			// 
			this.label15.Location = new System.Drawing.Point(8, 16);
			this.label15.Name = "label15";
			this.label15.Size = new System.Drawing.Size(344, 48);
			this.label15.TabIndex = 0;
			this.label15.Text = "本アプリケーションでは、タイマ０とタイマ１の割り込みを設定しています。各タイマを開始すると、タイマが停止した時に割り込みが発生します。　割り込みが発生した時に、メッセージボックスを表示します。";
			// 
			// TimerJob
			// 
			this.TimerJob.Tick += new System.EventHandler(this.TimerJob_Tick);
			// 
			// Form1
			// 
			this.AutoScale = false;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			this.ClientSize = new System.Drawing.Size(498, 318);
			this.Controls.Add(this.BoardMsg);
			this.Controls.Add(this.SwitchKind);
			this.Controls.Add(this.BoardKind);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.groupBox2);
			this.Controls.Add(this.groupBox1);
			this.Controls.Add(this.CloseButton);
			this.Controls.Add(this.OpenButton);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "Form1";
			this.ShowInTaskbar = false;
			this.Text = "割り込みサンプル";
			this.groupBox1.ResumeLayout(false);
			this.groupBox2.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// アプリケーションのメイン エントリ ポイントです。
		/// </summary>
		[STAThread]
		static void Main() 
		{
			// Application.Run returns only after the form closes, and the form's Dispose then
			// calls Dio_Close.
			Application.Run(new Form1());
		}

		///--------------------------------------------------------------------
		// オープンボタン
		///--------------------------------------------------------------------
		private void OpenButton_Click(object sender, System.EventArgs e)
		{
			// The order must match the BoardKind items, because the selected index picks the
			// device ID; ID_PD5206P is the third entry, the one SetModePara tests for.
			ushort[] DEVID = new ushort[] {
											  (ushort)DEV.ID_PD5006P,
											  (ushort)DEV.ID_PD5106P,
											  (ushort)DEV.ID_PD5206P,
											  (ushort)DEV.ID_PD5306P
										  };


			// オープン
			m_devid = DEVID[BoardKind.SelectedIndex];
			// The item texts are "0" to "15", so the parsed switch number is always in that range.
			m_swno = UInt16.Parse(SwitchKind.SelectedItem.ToString());
			// Dio_Open writes the new handle into m_hBoard through ref; the return value is only a
			// success flag, and ErrProc fetches the cause from Dio_GetLastError.
			bool bRet = Pd5000pWrap.PD5000P.Dio_Open((Pd5000pWrap.DEV)m_devid, m_swno, true, ref m_hBoard);
			// On failure the combos stay enabled and no setup or polling begins, so the user can
			// choose another board or switch and press Open again.
			if (bRet == false) {
				this.BoardMsg.Text = "オープンエラー";
				ErrProc("オープン");
				return;
			}
			this.BoardMsg.Text = "オープンしました。";

			// 設定変更不可
			BoardKind.Enabled = false;
			// Board type and switch stay locked while the handle is open and are re-enabled only
			// when Dio_Close succeeds.
			SwitchKind.Enabled = false;

			// モード設定
			SetModePara();

			// タイマ値表示
			DispTimerValue();

			// 監視開始
			TimerJob.Start();
		}

		///--------------------------------------------------------------------
		// クローズボタン
		///--------------------------------------------------------------------
		private void CloseButton_Click(object sender, System.EventArgs e)
		{
			// イベントをリセット
			if(!Pd5000pWrap.PD5000P.Dio_ResetEvent(m_hBoard)) {
				// Each teardown step reports its own error and carries on, so a failed reset still
				// lets the board be closed.
				ErrProc("Dio_ResetEvent");
			}

			// データ変化時の割り込みを解除
			if(!Pd5000pWrap.PD5000P.Dio_SetInTransitionMode(m_hBoard, 0, 0)) {
				ErrProc("SetInTransitionMode");
			}

			// タイマ停止
			Pd5000pWrap.PD5000P.Dio_StopTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER0, Pd5000pWrap.TMODE.RUN_SINGLE );
			// Stop results are not checked, and both timers are stopped whether or not they were
			// started; the polling timer is then disposed, so no tick reads the handle after
			// Dio_Close.
			Pd5000pWrap.PD5000P.Dio_StopTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER1, Pd5000pWrap.TMODE.RUN_SINGLE );

			// 監視停止
			TimerJob.Dispose();

			// クローズ
			bool bRet = Pd5000pWrap.PD5000P.Dio_Close(m_hBoard);
			// On a close failure the method returns with the combos locked and the labels kept,
			// though the polling timer is already disposed.
			if (bRet == false) {
				this.BoardMsg.Text = "クローズエラー";
				ErrProc("クローズ");
				return;
			}
			this.BoardMsg.Text = "クローズしました。";

			// 設定変更許可
			BoardKind.Enabled = true;
			SwitchKind.Enabled = true;

			// 画面クリア
			SetTimer0Timer.Text = "";
			SetTimer0Unit.Text = "";
			ReadTimer0Timer.Text = "";
			ReadTimer0Unit.Text = "";
			SetTimer1Timer.Text = "";
			SetTimer1Unit.Text = "";
			ReadTimer1Timer.Text = "";
			ReadTimer1Unit.Text = "";

			// Restoring the value cache to 0 and the unit sentinel to 2 matches the constructor,
			// so the next Open starts from the same state.
			LastTimerValue[0] = 0;
			LastTimerValue[1] = 0;
			LastTimerUnit[0] = 2;
			LastTimerUnit[1] = 2;
		}

		///--------------------------------------------------------------------
		// タイマ０開始ボタン
		///--------------------------------------------------------------------
		private void Timer0ExeButton_Click(object sender, System.EventArgs e)
		{
			// タイマスタート
			if(!Pd5000pWrap.PD5000P.Dio_StartTimer(m_hBoard,
				Pd5000pWrap.TIMER.TIMER0, Pd5000pWrap.TMODE.RUN_SINGLE )) {
				// RUN_SINGLE here matches the mode Close uses to stop this timer.
				ErrProc("Dio_StartTimer(#0) ");
			}
		}
		
		///--------------------------------------------------------------------
		// タイマ１開始ボタン
		///--------------------------------------------------------------------
		private void Timer1ExeButton_Click(object sender, System.EventArgs e)
		{
			// タイマスタート
			if(!Pd5000pWrap.PD5000P.Dio_StartTimer(m_hBoard,
				Pd5000pWrap.TIMER.TIMER1, Pd5000pWrap.TMODE.RUN_SINGLE )) {
				ErrProc("Dio_StartTimer(#1)");
			}
		}

		///--------------------------------------------------------------------
		// モード設定
		///--------------------------------------------------------------------
		private void SetModePara() 
		{

			// イベント関数登録
			PD5000P.callback[0] = new PD5000P.UserThread(this.IntrptFunc);
			// Storing the delegate in PD5000P.callback keeps a reference to it for as long as that
			// array holds it; IntrptFunc ignores its argument and reads m_hBoard itself.
			Boolean bRet = Pd5000pWrap.PD5000P.Dio_SetEventFunc(m_hBoard, PD5000P.callback[0], m_hBoard);
			// Failures in this method are reported but never stop the remaining steps, so one
			// failed setting does not skip the others.
			if(!bRet) {
				ErrProc("Dio_SetEventFunc");
			}

			// タイマ値をセット
			if (!Pd5000pWrap.PD5000P.Dio_SetTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER0, 2000, Pd5000pWrap.TSCALE.MILLI)) {
				ErrProc("Dio_SetTimer");
			}
			if (!Pd5000pWrap.PD5000P.Dio_SetTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER1, 3000, Pd5000pWrap.TSCALE.MILLI)) {
				ErrProc("Dio_SetTimer");
			}

			// タイマ割込み許可
			if(!Pd5000pWrap.PD5000P.Dio_SetIntrptMode(m_hBoard, 0x30)) {
				ErrProc("Dio_SetIntrptMode");
			}

			// PD5206P 汎用タイマをイールドする
			if(m_devid == (ushort)DEV.ID_PD5206P) {
				// Runs only when the opened device ID is ID_PD5206P, the third BoardKind entry;
				// the other boards skip this call.
				if(!Pd5000pWrap.PD5000P.Dio_SetSmlOutTimer(m_hBoard, Pd5000pWrap.ENABLED.FALSE)) {
					ErrProc("Dio_SetSmlOutTimer");
				}
			}

			// 入出力設定
			// 割り込み発生接点
			// 入力データ変化割り込み発生の対象となる接点
			if(!Pd5000pWrap.PD5000P.Dio_SetInTransitionMode(m_hBoard, 0x08040201, 0x80402010)) {
				// Close calls this again with both masks 0 to clear the setting.
				ErrProc("SetInTransitionMode");
			}
			// 入力データ変化割り込みの変化方向
			if(!Pd5000pWrap.PD5000P.Dio_SetInTransitionDir(m_hBoard, 0x0201, 0x80400000)) {
				ErrProc("SetInTransitionDir");
			}
		}
		
		///--------------------------------------------------------------------
		// 監視ジョブ
		///--------------------------------------------------------------------
		private void TimerJob_Tick(object sender, System.EventArgs e)
		{
			// Both reads share dat and unit; each successful read overwrites them before they are
			// compared.
			UInt32 dat = 0;
			UInt32 unit = 0;
			String[] Unit = {"μs", "ms"};

			// タイマ０読出し - Read Timer#0
			if(Pd5000pWrap.PD5000P.Dio_ReadCurrentTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER0, ref dat, ref unit)) {
				if(LastTimerValue[0] != dat) {
					ReadTimer0Timer.Text = dat.ToString();
					LastTimerValue[0] = dat;
				}
				if(LastTimerUnit[0] != unit) {
					// unit is used directly as an index, 0 showing μs and 1 showing ms, so the
					// driver must return 0 or 1 here.
					ReadTimer0Unit.Text = Unit[unit];
					LastTimerUnit[0] = unit;
				}

			}

			// タイマ１読出し - Read Timer#1
			if(Pd5000pWrap.PD5000P.Dio_ReadCurrentTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER1, ref dat, ref unit)) {
				// The same changed-only check as for timer 0, kept in slot 1 of the caches.
				if(LastTimerValue[1] != dat) {
					ReadTimer1Timer.Text = dat.ToString();
					LastTimerValue[1] = dat;
				}
				if(LastTimerUnit[1] != unit) {
					ReadTimer1Unit.Text = Unit[unit];
					LastTimerUnit[1] = unit;
				}
			}
		}
		
		///--------------------------------------------------------------------
		// タイマ値表示
		///--------------------------------------------------------------------
		private void DispTimerValue()
		{
			uint TimerValue0 = 0;
			uint TimerValue1 = 0;
			Pd5000pWrap.TSCALE Unit0 = 0;
			Pd5000pWrap.TSCALE Unit1 = 0;
			String[] Str = {"μs", "ms"};

			// Both timers are read before any label is written, so if either read fails all four
			// setting labels keep their old text.
			Boolean bRet = Pd5000pWrap.PD5000P.Dio_GetTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER0, ref TimerValue0, ref Unit0);
			if(bRet == false) {
				ErrProc("Dio_GetTimer");
				return;
			}
			bRet = Pd5000pWrap.PD5000P.Dio_GetTimer(m_hBoard, Pd5000pWrap.TIMER.TIMER1, ref TimerValue1, ref Unit1);
			if(bRet == false) {
				ErrProc("Dio_GetTimer");
				return;
			}
			SetTimer0Timer.Text = TimerValue0.ToString();
			SetTimer1Timer.Text = TimerValue1.ToString();
			// The TSCALE value is cast and used as an index into Str, so it must be 0 (μs) or 1
			// (ms).
			SetTimer0Unit.Text = Str[(int)Unit0];
			SetTimer1Unit.Text = Str[(int)Unit1];
		}
		
		///--------------------------------------------------------------------
		// 割込み発生時呼び出し関数
		///--------------------------------------------------------------------
		private void IntrptFunc( int lParam)
		{
			UInt32 IntrptFactor = 0;

			// 割込み要因(IntrptFactor)読出し
			bool bRet = Pd5000pWrap.PD5000P.Dio_ReadIntrpt(m_hBoard, ref IntrptFactor);
			if(bRet == false) {
				// Invoke runs ErrProc on the thread that owns the form, where its dialog can be
				// shown; after a failure the method still goes on with IntrptFactor left at 0.
				Invoke(new MessageDelegate(ErrProc), new object[]{"Dio_ReadIntrpt"});
			}

			// 入力データ変化情報(ByData1, ByData2)読出し
			UInt32 ByData1 = 0, ByData2 = 0;
			// The two input-change words are read into separate variables and shown side by side
			// in the message.
			bRet = Pd5000pWrap.PD5000P.Dio_ReadInTransition(m_hBoard, ref ByData1, ref ByData2);
			if(bRet == false) {
				Invoke(new MessageDelegate(ErrProc), new object[]{"Dio_ReadInTransition"});
			}

			// 割込み発生表示
			String Str = "割り込み発生！\n\n割り込み要因 = " + IntrptFactor.ToString("X") + "h\n\n入力変化情報 = " + ByData1.ToString("X") + " h, " + ByData2.ToString("X") + " h";
			MessageDelegate md = new MessageDelegate(message);
			// Values in the message are hex, for example a cause of 48 shows as "30h"; Invoke
			// waits until the user closes the box, so IntrptFunc returns only after that.
			Invoke(md, new object[]{Str});
		}
		
		///--------------------------------------------------------------------
		// メッセージ表示
		///--------------------------------------------------------------------
		void message(string StrBuf)
		{
			// Passing this as the owner makes the box modal to the form.
			MessageBox.Show(this,
				StrBuf,
				"PD5000P 割込みサンプル",
				MessageBoxButtons.OK,
				MessageBoxIcon.Exclamation);
		}

		///--------------------------------------------------------------------
		// エラー処理関数
		///--------------------------------------------------------------------
		private void ErrProc(String FuncName)
		{
			// Shows a dialog owned by this form, so it must run on the form's thread; IntrptFunc
			// reaches it only through Invoke, and the error code is printed in hex.
			Pd5000pWrap.Nmc_Status lastError = Pd5000pWrap.PD5000P.Dio_GetLastError();
			String strBuf = FuncName + " エラー発生！　エラーコード = " + lastError.ToString("X");
			MessageBox.Show(
				this,
				strBuf,
				"PD5000P 割込みサンプル",
				MessageBoxButtons.OK,
				MessageBoxIcon.Error);
		}
	}
}

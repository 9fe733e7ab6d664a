/*
 * A Windows Forms sample that opens a board through the PD5000P wrapper, writes fixed bit patterns
 * to its outputs, and controls the simultaneous output set through OTSTB/command and, on a
 * PD5206P, through timer 1. OpenButton_Click stores the board handle and device ID in static
 * fields, sets the strobe edges and starts timer1. From then on, timer1_Tick copies checkbox and
 * radio changes to the board and refreshes the timer 1 readout. Cached state fields make each
 * board call happen only when a setting changes. CloseButton_Click turns the simultaneous-set
 * modes off, closes the handle and resets those caches. Timer1ExeButton_Click registers IntrptFunc
 * as the interrupt callback and starts a one-shot timer 1, whose interrupt is reported through
 * Invoke on the UI thread.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

using Pd5000pWrap;

namespace OutputLatch
{
	/// <summary>
	/// Form1 の概要の説明です。
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.GroupBox groupBox3;
		private System.Windows.Forms.GroupBox groupBox4;
		private System.Windows.Forms.GroupBox groupBox5;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Button OpenButton;
		private System.Windows.Forms.Button CloseButton;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Button WriteButton;
		private System.Windows.Forms.Button OutputExeButton;
		private System.Windows.Forms.Button Timer1ExeButton;
		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;
		private System.Windows.Forms.Label BoardMsg;
		private System.Windows.Forms.ComboBox BoardKind;
		private System.Windows.Forms.ComboBox SwitchKind;
		private System.Windows.Forms.RadioButton RadioOutStbUp;
		private System.Windows.Forms.RadioButton RadioOutStbDown;
		private System.Windows.Forms.RadioButton RadioWriteSlct1;
		private System.Windows.Forms.RadioButton RadioWriteSlct2;
		private System.Windows.Forms.RadioButton RadioWriteSlct3;
		private System.Windows.Forms.RadioButton RadioWriteSlct4;
		private System.Windows.Forms.RadioButton RadioWriteSlct5;
		private System.Windows.Forms.ComboBox CmbUnit;
		private System.Windows.Forms.CheckBox CheckOtStbCmd;
		private System.Windows.Forms.CheckBox CheckTimer1;
		private System.Windows.Forms.Label Timer1Exe;
		private System.Windows.Forms.Label UnitExe;
		private System.Windows.Forms.ComboBox CmbTimer1;
		private System.Windows.Forms.Timer timer1;

		/// <summary>
		/// Handle returned by Dio_Open and passed to every board call; CloseButton_Click sets it
		/// back to 0 after a successful close.
		/// </summary>
		private static int m_hBoard = 0;
		/// <summary>
		/// Device ID chosen at open time; it decides which controls are enabled and whether timer-1
		/// settings are written.
		/// </summary>
		private static ushort m_devid = 0;
		private static ushort m_swno = 0;

		/// <summary>
		/// Last OTSTB/command setting written to the board: 1 means enabled, 2 means disabled, 0
		/// means not written yet, which forces the next tick to write whichever state the checkbox
		/// shows.
		/// </summary>
		private static short m_latchcmd;
		/// <summary>
		/// Same 0/1/2 cache as m_latchcmd, but for the timer-1 simultaneous set, which is only used
		/// on a PD5206P.
		/// </summary>
		private static short m_latchtimer;
		/// <summary>
		/// Last timer 1 value and unit shown on screen, so timer1_Tick only rewrites the labels
		/// when a reading changes.
		/// </summary>
		private static UInt32 m_BefTimerValue;
		private static UInt32 m_BefUnit;
		/// <summary>
		/// OTSTB edge last written to the board: 1 for rising, 2 for falling.
		/// </summary>
		private static Int16 m_BefOutStbDir;

		public Form1()
		{
			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();

			BoardMsg.Text = "ボードをオープンして下さい。";

			// Index 3 of BoardKind is PD5306P; index 2 of CmbTimer1 is "1000" and index 1 of
			// CmbUnit is "ms".
			BoardKind.SelectedIndex = 3;
			SwitchKind.SelectedIndex = 0;
			BoardKind.Enabled = true;
			SwitchKind.Enabled = true;

			RadioOutStbUp.Checked = true;
			// Kept equal to the checked radio button, so the first tick does not write the same
			// edge again.
			m_BefOutStbDir = 1;

			RadioWriteSlct1.Checked = true;

			CmbTimer1.SelectedIndex = 2;
			CmbUnit.SelectedIndex = 1;

			m_latchcmd = 0;
			m_latchtimer = 0;
			m_BefTimerValue = 0;
			m_BefUnit = 0;

			// ボタンの状態
			WriteButton.Enabled = false;
			// Board actions stay disabled until OpenButton_Click enables them for a supported
			// device.
			OutputExeButton.Enabled = false;
			Timer1ExeButton.Enabled = false;
		}

		/// <summary>
		/// 使用中のリソースをすべてクリーンアップします。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows フォーム デザイナで生成されたコード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.BoardKind = new System.Windows.Forms.ComboBox();
			this.SwitchKind = new System.Windows.Forms.ComboBox();
			this.OpenButton = new System.Windows.Forms.Button();
			this.CloseButton = new System.Windows.Forms.Button();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.CheckOtStbCmd = new System.Windows.Forms.CheckBox();
			this.groupBox3 = new System.Windows.Forms.GroupBox();
			this.CmbTimer1 = new System.Windows.Forms.ComboBox();
			this.label10 = new System.Windows.Forms.Label();
			this.label11 = new System.Windows.Forms.Label();
			this.CmbUnit = new System.Windows.Forms.ComboBox();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.RadioOutStbUp = new System.Windows.Forms.RadioButton();
			this.RadioOutStbDown = new System.Windows.Forms.RadioButton();
			this.CheckTimer1 = new System.Windows.Forms.CheckBox();
			this.groupBox4 = new System.Windows.Forms.GroupBox();
			this.WriteButton = new System.Windows.Forms.Button();
			this.RadioWriteSlct1 = new System.Windows.Forms.RadioButton();
			this.RadioWriteSlct2 = new System.Windows.Forms.RadioButton();
			this.RadioWriteSlct3 = new System.Windows.Forms.RadioButton();
			this.RadioWriteSlct4 = new System.Windows.Forms.RadioButton();
			this.RadioWriteSlct5 = new System.Windows.Forms.RadioButton();
			this.groupBox5 = new System.Windows.Forms.GroupBox();
			this.label8 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.OutputExeButton = new System.Windows.Forms.Button();
			this.Timer1ExeButton = new System.Windows.Forms.Button();
			this.label4 = new System.Windows.Forms.Label();
			this.Timer1Exe = new System.Windows.Forms.Label();
			this.UnitExe = new System.Windows.Forms.Label();
			this.BoardMsg = new System.Windows.Forms.Label();
			this.timer1 = new System.Windows.Forms.Timer(this.components);
			this.groupBox1.SuspendLayout();
			this.groupBox3.SuspendLayout();
			this.groupBox2.SuspendLayout();
			this.groupBox4.SuspendLayout();
			this.groupBox5.SuspendLayout();
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(32, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(72, 16);
			this.label1.TabIndex = 0;
			this.label1.Text = "ボード名";
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(144, 16);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(72, 16);
			this.label2.TabIndex = 0;
			this.label2.Text = "スイッチ番号";
			// 
			// BoardKind
			// 
			this.BoardKind.Items.AddRange(new object[] {
																	  "PD5006P",
																	  "PD5106P",
																	  "PD5206P",
																	  "PD5306P"});
			this.BoardKind.Location = new System.Drawing.Point(24, 48);
			this.BoardKind.Name = "BoardKind";
			this.BoardKind.Size = new System.Drawing.Size(96, 20);
			this.BoardKind.TabIndex = 1;
			this.BoardKind.Text = "comboBox1";
			// 
			// SwitchKind
			// 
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
			this.SwitchKind.Location = new System.Drawing.Point(144, 48);
			this.SwitchKind.Name = "SwitchKind";
			this.SwitchKind.Size = new System.Drawing.Size(96, 20);
			this.SwitchKind.TabIndex = 1;
			this.SwitchKind.Text = "comboBox1";
			// 
			// OpenButton
			// 
			this.OpenButton.Location = new System.Drawing.Point(288, 32);
			this.OpenButton.Name = "OpenButton";
			this.OpenButton.Size = new System.Drawing.Size(72, 24);
			this.OpenButton.TabIndex = 2;
			this.OpenButton.Text = "Open";
			this.OpenButton.Click += new System.EventHandler(this.OpenButton_Click);
			// 
			// CloseButton
			// 
			this.CloseButton.Location = new System.Drawing.Point(384, 32);
			this.CloseButton.Name = "CloseButton";
			this.CloseButton.Size = new System.Drawing.Size(72, 24);
			this.CloseButton.TabIndex = 2;
			this.CloseButton.Text = "Close";
			this.CloseButton.Click += new System.EventHandler(this.CloseButton_Click);
			// 
			// groupBox1
			// 
			this.groupBox1.Controls.Add(this.CheckOtStbCmd);
			this.groupBox1.Controls.Add(this.groupBox3);
			this.groupBox1.Controls.Add(this.groupBox2);
			this.groupBox1.Controls.Add(this.CheckTimer1);
			this.groupBox1.Location = new System.Drawing.Point(24, 128);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(496, 160);
			this.groupBox1.TabIndex = 3;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "出力同時セット有効設定";
			// 
			// CheckOtStbCmd
			// 
			this.CheckOtStbCmd.Location = new System.Drawing.Point(8, 40);
			this.CheckOtStbCmd.Name = "CheckOtStbCmd";
			this.CheckOtStbCmd.Size = new System.Drawing.Size(232, 24);
			this.CheckOtStbCmd.TabIndex = 2;
			this.CheckOtStbCmd.Text = "OTSTB、命令による出力同時セット有効";
			// 
			// groupBox3
			// 
			this.groupBox3.Controls.Add(this.CmbTimer1);
			this.groupBox3.Controls.Add(this.label10);
			this.groupBox3.Controls.Add(this.label11);
			this.groupBox3.Controls.Add(this.CmbUnit);
			this.groupBox3.Location = new System.Drawing.Point(264, 80);
			this.groupBox3.Name = "groupBox3";
			this.groupBox3.Size = new System.Drawing.Size(208, 72);
			this.groupBox3.TabIndex = 1;
			this.groupBox3.TabStop = false;
			this.groupBox3.Text = "タイマ１";
			// 
			// CmbTimer1
			// 
			this.CmbTimer1.Items.AddRange(new object[] {
																	 "0",
																	 "500",
																	 "1000",
																	 "2000",
																	 "3000",
																	 "10000",
																	 "32767"});
			this.CmbTimer1.Location = new System.Drawing.Point(8, 40);
			this.CmbTimer1.Name = "CmbTimer1";
			this.CmbTimer1.Size = new System.Drawing.Size(88, 20);
			this.CmbTimer1.TabIndex = 1;
			this.CmbTimer1.Text = "comboBox3";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(16, 24);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(72, 16);
			this.label10.TabIndex = 0;
			this.label10.Text = "値";
			// 
			// label11
			// 
			this.label11.Location = new System.Drawing.Point(112, 24);
			this.label11.Name = "label11";
			this.label11.Size = new System.Drawing.Size(48, 16);
			this.label11.TabIndex = 0;
			this.label11.Text = "単位";
			// 
			// CmbUnit
			// 
			this.CmbUnit.Items.AddRange(new object[] {
																	"μs",
																	"ms"});
			this.CmbUnit.Location = new System.Drawing.Point(112, 40);
			this.CmbUnit.Name = "CmbUnit";
			this.CmbUnit.Size = new System.Drawing.Size(72, 20);
			this.CmbUnit.TabIndex = 1;
			this.CmbUnit.Text = "comboBox3";
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.Add(this.RadioOutStbUp);
			this.groupBox2.Controls.Add(this.RadioOutStbDown);
			this.groupBox2.Location = new System.Drawing.Point(264, 24);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(208, 48);
			this.groupBox2.TabIndex = 0;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "OTSTB変化方向";
			// 
			// RadioOutStbUp
			// 
			this.RadioOutStbUp.Location = new System.Drawing.Point(16, 24);
			this.RadioOutStbUp.Name = "RadioOutStbUp";
			this.RadioOutStbUp.Size = new System.Drawing.Size(80, 16);
			this.RadioOutStbUp.TabIndex = 0;
			this.RadioOutStbUp.Text = "立ち上がり";
			// 
			// RadioOutStbDown
			// 
			this.RadioOutStbDown.Location = new System.Drawing.Point(112, 24);
			this.RadioOutStbDown.Name = "RadioOutStbDown";
			this.RadioOutStbDown.Size = new System.Drawing.Size(80, 16);
			this.RadioOutStbDown.TabIndex = 0;
			this.RadioOutStbDown.Text = "立ち下がり";
			// 
			// CheckTimer1
			// 
			this.CheckTimer1.Location = new System.Drawing.Point(8, 112);
			this.CheckTimer1.Name = "CheckTimer1";
			this.CheckTimer1.Size = new System.Drawing.Size(232, 24);
			this.CheckTimer1.TabIndex = 2;
			this.CheckTimer1.Text = "タイマ１による出力同時セット有効";
			// 
			// groupBox4
			// 
			this.groupBox4.Controls.Add(this.WriteButton);
			this.groupBox4.Controls.Add(this.RadioWriteSlct1);
			this.groupBox4.Controls.Add(this.RadioWriteSlct2);
			this.groupBox4.Controls.Add(this.RadioWriteSlct3);
			this.groupBox4.Controls.Add(this.RadioWriteSlct4);
			this.groupBox4.Controls.Add(this.RadioWriteSlct5);
			this.groupBox4.Location = new System.Drawing.Point(24, 296);
			this.groupBox4.Name = "groupBox4";
			this.groupBox4.Size = new System.Drawing.Size(496, 144);
			this.groupBox4.TabIndex = 4;
			this.groupBox4.TabStop = false;
			this.groupBox4.Text = "出力データ設定";
			// 
			// WriteButton
			// 
			this.WriteButton.Location = new System.Drawing.Point(368, 64);
			this.WriteButton.Name = "WriteButton";
			this.WriteButton.Size = new System.Drawing.Size(96, 24);
			this.WriteButton.TabIndex = 1;
			this.WriteButton.Text = "出力値書き込み";
			this.WriteButton.Click += new System.EventHandler(this.WriteButton_Click);
			// 
			// RadioWriteSlct1
			// 
			this.RadioWriteSlct1.Location = new System.Drawing.Point(16, 24);
			this.RadioWriteSlct1.Name = "RadioWriteSlct1";
			this.RadioWriteSlct1.Size = new System.Drawing.Size(280, 16);
			this.RadioWriteSlct1.TabIndex = 0;
			this.RadioWriteSlct1.Text = "各ポート0xFFを出力(全点１)";
			// 
			// RadioWriteSlct2
			// 
			this.RadioWriteSlct2.Location = new System.Drawing.Point(16, 48);
			this.RadioWriteSlct2.Name = "RadioWriteSlct2";
			this.RadioWriteSlct2.Size = new System.Drawing.Size(280, 16);
			this.RadioWriteSlct2.TabIndex = 0;
			this.RadioWriteSlct2.Text = "各ポート0x00を出力(全点0)";
			// 
			// RadioWriteSlct3
			// 
			this.RadioWriteSlct3.Location = new System.Drawing.Point(16, 72);
			this.RadioWriteSlct3.Name = "RadioWriteSlct3";
			this.RadioWriteSlct3.Size = new System.Drawing.Size(280, 16);
			this.RadioWriteSlct3.TabIndex = 0;
			this.RadioWriteSlct3.Text = "各ポート0x01を出力(各ポート０００００００１を出力)";
			// 
			// RadioWriteSlct4
			// 
			this.RadioWriteSlct4.Location = new System.Drawing.Point(16, 96);
			this.RadioWriteSlct4.Name = "RadioWriteSlct4";
			this.RadioWriteSlct4.Size = new System.Drawing.Size(280, 16);
			this.RadioWriteSlct4.TabIndex = 0;
			this.RadioWriteSlct4.Text = "各ポート0x55を出力(各ポート０１０１０１０１を出力)";
			// 
			// RadioWriteSlct5
			// 
			this.RadioWriteSlct5.Location = new System.Drawing.Point(16, 120);
			this.RadioWriteSlct5.Name = "RadioWriteSlct5";
			this.RadioWriteSlct5.Size = new System.Drawing.Size(280, 16);
			this.RadioWriteSlct5.TabIndex = 0;
			this.RadioWriteSlct5.Text = "各ポート0xAAを出力(各ポート１０１０１０１０を出力)";
			// 
			// groupBox5
			// 
			this.groupBox5.Controls.Add(this.label8);
			this.groupBox5.Controls.Add(this.label7);
			this.groupBox5.Controls.Add(this.label3);
			this.groupBox5.Controls.Add(this.OutputExeButton);
			this.groupBox5.Controls.Add(this.Timer1ExeButton);
			this.groupBox5.Controls.Add(this.label4);
			this.groupBox5.Controls.Add(this.Timer1Exe);
			this.groupBox5.Controls.Add(this.UnitExe);
			this.groupBox5.Location = new System.Drawing.Point(24, 448);
			this.groupBox5.Name = "groupBox5";
			this.groupBox5.Size = new System.Drawing.Size(496, 192);
			this.groupBox5.TabIndex = 5;
			this.groupBox5.TabStop = false;
			this.groupBox5.Text = "groupBox5";
			// 
			// label8
			// 
			this.label8.Location = new System.Drawing.Point(24, 152);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(296, 32);
			this.label8.TabIndex = 3;
			this.label8.Text = "ただし、PD5106PとPD5306Pは同時使用することができず、ジャンパーピンで切り替えて使用します。";
			// 
			// label7
			// 
			this.label7.Location = new System.Drawing.Point(24, 112);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(456, 24);
			this.label7.TabIndex = 2;
			this.label7.Text = "「OTSTB、命令による出力同時セット有効」をチェックした場合、OTSTB信号と命令の両方で出力同時セットができます。";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(200, 48);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(72, 16);
			this.label3.TabIndex = 1;
			this.label3.Text = "経過";
			// 
			// OutputExeButton
			// 
			this.OutputExeButton.Location = new System.Drawing.Point(16, 32);
			this.OutputExeButton.Name = "OutputExeButton";
			this.OutputExeButton.Size = new System.Drawing.Size(144, 24);
			this.OutputExeButton.TabIndex = 0;
			this.OutputExeButton.Text = "出力同時セット命令実行";
			this.OutputExeButton.Click += new System.EventHandler(this.OutputExeButton_Click);
			// 
			// Timer1ExeButton
			// 
			this.Timer1ExeButton.Location = new System.Drawing.Point(16, 72);
			this.Timer1ExeButton.Name = "Timer1ExeButton";
			this.Timer1ExeButton.Size = new System.Drawing.Size(144, 24);
			this.Timer1ExeButton.TabIndex = 0;
			this.Timer1ExeButton.Text = "タイマ１実行";
			this.Timer1ExeButton.Click += new System.EventHandler(this.Timer1ExeButton_Click);
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(304, 48);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(72, 16);
			this.label4.TabIndex = 1;
			this.label4.Text = "単位";
			// 
			// Timer1Exe
			// 
			this.Timer1Exe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Timer1Exe.Location = new System.Drawing.Point(200, 72);
			this.Timer1Exe.Name = "Timer1Exe";
			this.Timer1Exe.Size = new System.Drawing.Size(72, 16);
			this.Timer1Exe.TabIndex = 1;
			// 
			// UnitExe
			// 
			this.UnitExe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.UnitExe.Location = new System.Drawing.Point(304, 72);
			this.UnitExe.Name = "UnitExe";
			this.UnitExe.Size = new System.Drawing.Size(72, 16);
			this.UnitExe.TabIndex = 1;
			// 
			// BoardMsg
			// 
			this.BoardMsg.Location = new System.Drawing.Point(32, 80);
			this.BoardMsg.Name = "BoardMsg";
			this.BoardMsg.Size = new System.Drawing.Size(480, 24);
			this.BoardMsg.TabIndex = 6;
			this.BoardMsg.Text = "label9";
			// 
			// timer1
			// 
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			this.ClientSize = new System.Drawing.Size(552, 654);
			this.Controls.Add(this.BoardMsg);
			this.Controls.Add(this.groupBox5);
			this.Controls.Add(this.groupBox4);
			this.Controls.Add(this.groupBox1);
			this.Controls.Add(this.OpenButton);
			this.Controls.Add(this.BoardKind);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.SwitchKind);
			this.Controls.Add(this.CloseButton);
			this.Name = "Form1";
			this.Text = "出力同時セットサンプル";
			this.groupBox1.ResumeLayout(false);
			this.groupBox3.ResumeLayout(false);
			this.groupBox2.ResumeLayout(false);
			this.groupBox4.ResumeLayout(false);
			this.groupBox5.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// アプリケーションのメイン エントリ ポイントです。
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Application.Run(new Form1());
		}

		private void OpenButton_Click(object sender, System.EventArgs e)
		{
			// Table order matches the BoardKind items, so SelectedIndex maps straight to a device
			// ID.
			uint[] m_Tbl_dev = new uint[]{(UInt32)DEV.ID_PD5006P,		// 0
										(UInt32)DEV.ID_PD5106P,		// 1
										(UInt32)DEV.ID_PD5206P,		// 2
										(UInt32)DEV.ID_PD5306P};		// 3

 			bool	ret;
			// デバイスIDとスイッチ番号取得
			m_devid = (ushort)m_Tbl_dev[BoardKind.SelectedIndex];
			// The switch text "0" to "15" is parsed and narrowed to ushort, giving switch numbers
			// 0 to 15.
			m_swno = (ushort)System.Double.Parse(SwitchKind.SelectedItem.ToString());
			
			// ボードオープン
			ret = PD5000P.Dio_Open((DEV)m_devid, m_swno, true, ref m_hBoard);

			// エラーの場合は終了
			if ( ret == false ) 
			{
				// On failure the selection combos stay enabled and the action buttons stay
				// disabled, so another board can be chosen.
				BoardMsg.Text = "オープンエラー";
				ErrProc("オープン");
				return;
			}	
			BoardMsg.Text = "オープンしました。";

			// PD5306P時、全ビット出力へ
			if( m_devid == (ushort)DEV.ID_PD5306P )
			{
				// Both 32-bit masks have every bit set, so all 64 points become outputs.
				if( PD5000P.Dio_SetIoDir(m_hBoard, UInt32.MaxValue, UInt32.MaxValue) == false ) 
				{
					ErrProc("出力設定");
					return;
				}
				System.Windows.Forms.MessageBox.Show("全64点を出力にしました。", "PD5000P 出力同時セットサンプル", MessageBoxButtons.OK, MessageBoxIcon.Information);

			}

			// 外部ONSTB, OTSTB信号変化設定（初期化）

			BoardKind.Enabled = false;
			SwitchKind.Enabled = false;

			// Clearing the caches makes the first tick write the current checkbox states to the
			// newly opened board.
			m_latchcmd = 0;
			m_latchtimer = 0;
			m_BefTimerValue = 0;
			m_BefUnit = 0;

			// ONSTB is always set to rising; only the OTSTB edge follows the radio buttons, and
			// m_BefOutStbDir records it so the tick does not repeat it.
			if( RadioOutStbUp.Checked == true )				//立ち上がり
			{
				if ( PD5000P.Dio_SetStrobeDir(m_hBoard, 
											EDGE_TRG.EDGE_P,		// 内部/外部ONSTB信号トリガエッジ
											EDGE_TRG.EDGE_P)		// 内部/外部OTSTB信号トリガエッジ
					== false ) 
				{
					ErrProc("外部ストローブ信号変化設定");
				}
				m_BefOutStbDir = 1;
			}
			else											//立ち下がり
			{
				if ( PD5000P.Dio_SetStrobeDir(m_hBoard, 
											EDGE_TRG.EDGE_P,		// 内部/外部ONSTB信号トリガエッジ
											EDGE_TRG.EDGE_M)	// 内部/外部OTSTB信号トリガエッジ
					== false ) 
				{
					ErrProc("外部ストローブ信号変化設定");
				}
				m_BefOutStbDir = 2;
			}

			// The tick writes settings and reads timer 1 through m_hBoard, so it starts only after
			// a successful open.
			timer1.Start();

			switch( m_devid )
			{
				// A PD5006P has inputs only, so it just gets a warning and its buttons stay
				// disabled.
				case (ushort)DEV.ID_PD5006P:								// PD5006P
					ErrProcEx("PD5006Pは入力64点の為、本サンプルは機能しません\nクローズしてください");
					break;
				// These boards get output writes and the set command, but not timer 1;
				// Timer1ExeButton keeps the disabled state it was given before open.
				case (ushort)DEV.ID_PD5106P:								// PD5106P
				case (ushort)DEV.ID_PD5306P:								// PD5306P
						WriteButton.Enabled = true;
						OutputExeButton.Enabled = true;
						CheckTimer1.Enabled = false;
						CmbTimer1.Enabled = false;
						CmbUnit.Enabled = false;
						Timer1Exe.Enabled = false;
						UnitExe.Enabled = false;
					break;
				// Only the PD5206P enables timer 1, which matches the PD5206P check in
				// timer1_Tick.
				case (ushort)DEV.ID_PD5206P:								// PD5206P
						WriteButton.Enabled = true;
						OutputExeButton.Enabled = true;
						Timer1ExeButton.Enabled = true;
						CheckTimer1.Enabled = true;
						CmbTimer1.Enabled = true;
						CmbUnit.Enabled = true;
						Timer1Exe.Enabled = true;
						UnitExe.Enabled = true;
					break;
			}
		}

		private void CloseButton_Click(object sender, System.EventArgs e)
		{
			bool	ret;

			// タイマ停止
			timer1.Dispose();

			// 出力同時セット無効設定(OUTSTB、命令)
			if ( PD5000P.Dio_SetSmlOutStbCmd(m_hBoard, ENABLED.FALSE) == false ) 
			{
				// The timer-based mode is turned off only for a PD5206P, the one device whose tick
				// could have turned it on.
				ErrProc("出力同時セット無効設定(OUTSTB、命令)");
			}
			// 出力同時セット無効設定(タイマ)
			if ( m_devid == (ushort)DEV.ID_PD5206P )				// PD5206Pの場合
			{
				if ( PD5000P.Dio_SetSmlOutTimer(m_hBoard, ENABLED.FALSE) == false ) 
				{
					ErrProc("出力同時セット無効設定(タイマ)");
				}
			}


			// ボードクローズ
			ret = PD5000P.Dio_Close(m_hBoard);

			// エラーの場合は終了
			if ( ret == false ) 
			{
				// On a close error the handle, device ID and caches are left unchanged.
				BoardMsg.Text = "クローズエラー";
				ErrProc("クローズ");
				return;
			}
			BoardMsg.Text = "クローズしました。";

			BoardKind.Enabled = true;
			SwitchKind.Enabled = true;

			// ハンドル、デバイスID クリア
			m_hBoard = 0;
			m_devid = 0;

			m_latchcmd = 0;
			m_latchtimer = 0;
			m_BefTimerValue = 0;
			m_BefUnit = 0;

			// ボタンの状態
			WriteButton.Enabled = false;
			OutputExeButton.Enabled = false;
			Timer1ExeButton.Enabled = false;
		}

		private void WriteButton_Click(object sender, System.EventArgs e)
		{
			// ---- 出力命令 ---- //
			if( RadioWriteSlct1.Checked == true ) 
			{
				// Each call writes eight ports from PORT0 as two 32-bit words, one byte per port;
				// for example 0x55555555 puts 0x55 on each of four ports in a word.
				if ( PD5000P.Dio_Out_8Byte(m_hBoard, PORT.PORT0, UInt32.MaxValue, UInt32.MaxValue) == false ) 
				{
					ErrProc("出力命令の実行");
				}
			}
			else if( RadioWriteSlct2.Checked == true ) 
			{
				if ( PD5000P.Dio_Out_8Byte(m_hBoard, PORT.PORT0, 0x00000000, 0x00000000) == false ) 
				{
					ErrProc("出力命令の実行");
				}
			}
			else if( RadioWriteSlct3.Checked == true ) 
			{
				if ( PD5000P.Dio_Out_8Byte(m_hBoard, PORT.PORT0, 0x01010101, 0x01010101) == false ) 
				{
					ErrProc("出力命令の実行");
				}
			}
			else if( RadioWriteSlct4.Checked == true ) 
			{
				if ( PD5000P.Dio_Out_8Byte(m_hBoard, PORT.PORT0, 0x55555555, 0x55555555) == false ) 
				{
					ErrProc("出力命令の実行");
				}
			}
			else
			{
				// The else branch covers RadioWriteSlct5, the 0xAA pattern.
				if ( PD5000P.Dio_Out_8Byte(m_hBoard, PORT.PORT0, 0xAAAAAAAA, 0xAAAAAAAA) == false ) 
				{
					ErrProc("出力命令の実行");
				}
			}

		}


		private void OutputExeButton_Click(object sender, System.EventArgs e)
		{

			// The board-side enable for this mode is written by timer1_Tick, so a change to the
			// checkbox reaches the board on the next tick.
			if( CheckOtStbCmd.Checked == true )				// OTSTB、命令による出力同時セット有効 
			{
				if ( PD5000P.Dio_ExecSmlOut(m_hBoard) == false )	// 出力同時セット命令の実行
				{
					ErrProc("出力同時セット命令の実行");
					return;
				}
			}
			else
			{
				ErrProcEx("OTSTB、命令による出力同時セットが、\n有効になっていません");
			}
		}

		private void Timer1ExeButton_Click(object sender, System.EventArgs e)
		{
			uint			ulValue=0;

			if ( CheckTimer1.Checked == false )				// タイマ１によるセット無効
			{
				ErrProcEx("タイマ１による出力同時セットが、\n有効になっていません");
				return;
			}

			// 設定値取得
			ulValue = System.UInt32.Parse(CmbTimer1.SelectedItem.ToString());
			// The unit comes from the combo index: 0 gives TSCALE.MICRO, anything else TSCALE.MILLI. For
			// example, 500 with index 1 sets a 500 ms one-pulse timer.
			uint	Unit = System.UInt32.Parse(CmbUnit.SelectedIndex.ToString());
			TSCALE	ts;
			if( Unit == 0 ){ ts = TSCALE.MICRO; }else{ ts = TSCALE.MILLI; }

			// 割込み時コールバックルーチン設定
			PD5000P.callback[0] = new PD5000P.UserThread(IntrptFunc);
			// The handle is also passed as the callback parameter; IntrptFunc reads m_hBoard
			// directly instead.
			if ( PD5000P.Dio_SetEventFunc(m_hBoard, PD5000P.callback[0], m_hBoard) == false ) 
			{
				ErrProc("Dio_SetEventFunc");
			}

			// 割り込み発生時にメッセージ表示
			// タイマ１のタイマ値の最小単位は、タイマの分解能CLK_TMに依存します。
			// また、起動パラメータの「CLK_TIM分解能」項目の	CLK_TIMの周期が
			// 200MHzでない場合は、使用できる最小タイマ値が「μs」の場合は
			// 大きくなります（最小単位の値が大きくなります）。
			if ( PD5000P.Dio_SetTimer(m_hBoard, TIMER.TIMER1, ulValue, ts) == false ) 
			{
				ErrProc("Dio_SetTimer");
			}


			// タイマ割り込み許可
			if ( PD5000P.Dio_SetIntrptMode(m_hBoard, 32u) == false )
			{
				ErrProc("Dio_SetIntrptMode");
			}

			// タイマ１動作開始
			if ( PD5000P.Dio_StartTimer(m_hBoard, TIMER.TIMER1, TMODE.RUN_SINGLE) == false ) 
			{
				// Each step only reports its own error, so later steps still run after an earlier
				// failure.
				ErrProc("Dio_StartTimer");
			}
		}

		
		// 割込み発生時にメッセージ出力
		private void IntrptFunc(int param)
		{
			uint	    Intrpt = 0;	// 割込み情報格納エリア
			bool		ret;

			// 割込み情報読み出し
			ret = PD5000P.Dio_ReadIntrpt(m_hBoard, ref Intrpt);

			// マスク
			Intrpt &= 32u;

			// エラーでない&&割り込み発生
			if( ret == true && Intrpt == 32u )
			{
				MessageDelegate md = new MessageDelegate(message);
				// Invoke runs message on the form's UI thread and waits until it returns, which
				// means until the box is closed.
				Invoke(md);
			}
		}

		delegate void MessageDelegate();
		private void message()
		{
			System.Windows.Forms.MessageBox.Show( this, "タイマ１で割り込みが発生しました", "PD5000P 出力同時セットサンプル", MessageBoxButtons.OK, MessageBoxIcon.Information);
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{
			// OTSTB、命令による出力同時セットの値表示
			if( CheckOtStbCmd.Checked == true )				// OTSTB、命令による出力同時セット有効 
			{
				// The board is only called when the checkbox state differs from the cached value,
				// not on every tick.
				if(m_latchcmd != 1)
				{
					if ( PD5000P.Dio_SetSmlOutStbCmd(m_hBoard, ENABLED.TRUE) == false ) 
					{
						ErrProc("出力同時セット有効設定(OUTSTB、命令)");
					}
					m_latchcmd = 1;
				}
			}
			else
			{
				if(m_latchcmd != 2)
				{
					if ( PD5000P.Dio_SetSmlOutStbCmd(m_hBoard, ENABLED.FALSE) == false ) 
					{
						ErrProc("出力同時セット有効設定(INSTB、命令)");
					}
					m_latchcmd = 2;
				}
			}

			// タイマ１による出力同時セットの表示(PD5206P時のみ)
			if( m_devid == (ushort)DEV.ID_PD5206P )			// PD5206Pの場合
			{
				if( CheckTimer1.Checked == true )			// タイマ１による出力同時セット有効 
				{
					if(m_latchtimer != 1)
					{
						if ( PD5000P.Dio_SetSmlOutTimer(m_hBoard, ENABLED.TRUE) == false ) 
						{
							ErrProc("出力同時セット有効設定(タイマ)");
						}
						m_latchtimer = 1;
					}
				}
				else
				{
					if(m_latchtimer != 2)
					{
						if ( PD5000P.Dio_SetSmlOutTimer(m_hBoard, ENABLED.FALSE) == false ) 
						{
							ErrProc("出力同時セット有効設定(タイマ)");
						}
						m_latchtimer = 2;
					}
				}
			}

			// OTSTB変化方向の値の表示
			if( RadioOutStbUp.Checked == true )				//立ち上がり
			{
				// The same edge pair as in OpenButton_Click is written, but only when the radio
				// choice no longer matches m_BefOutStbDir.
				if(m_BefOutStbDir != 1)
				{
					if ( PD5000P.Dio_SetStrobeDir(m_hBoard, 
													EDGE_TRG.EDGE_P,		// 内部/外部ONSTB信号トリガエッジ
													EDGE_TRG.EDGE_P)		// 内部/外部OTSTB信号トリガエッジ
						== false ) 
					{
						ErrProc("外部ストローブ信号変化設定");
					}
					m_BefOutStbDir = 1;
				}
			}
			else
			{
				if(m_BefOutStbDir != 2)
				{
					if ( PD5000P.Dio_SetStrobeDir(m_hBoard, 
													EDGE_TRG.EDGE_P,	// 内部/外部ONSTB信号トリガエッジ
													EDGE_TRG.EDGE_M)	// 内部/外部OTSTB信号トリガエッジ
						== false ) 
					{
						ErrProc("外部ストローブ信号変化設定");
					}
					m_BefOutStbDir = 2;
				}
			}

			// ulUnit is used as an index into this array: 0 gives μs and 1 gives ms.
			string[]	strUnit = new string[]{"μs", "ms"};
			uint		ulValue=0;
			uint		ulUnit=0;
			bool		ret;

			ret = PD5000P.Dio_ReadCurrentTimer(m_hBoard, TIMER.TIMER1, ref ulValue, ref ulUnit);

			if( ret == true )
			{
				// The cache starts at 0, so a first reading of 0 leaves the label blank until the
				// value changes; a unit of 0 likewise leaves UnitExe blank.
				if( ulValue != m_BefTimerValue )
				{
					Timer1Exe.Text = ulValue.ToString();
					m_BefTimerValue = ulValue;
				}
				if( ulUnit != m_BefUnit )
				{
					UnitExe.Text = strUnit[ulUnit];
					m_BefUnit = ulUnit;
				}
			}
		}
		void ErrProc(string FuncName)
		{
			// Reads the wrapper's last error code and shows it in hex next to the name of the
			// failed step; for example, status 26 appears as 1A.
			Nmc_Status error = PD5000P.Dio_GetLastError();
			string msg = FuncName + " エラー発生！　エラーコード = " + error.ToString("X");
			System.Windows.Forms.MessageBox.Show(this, msg, "PD5000P 出力同時セットサンプル", MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
		void ErrProcEx(string FuncName)
		{
			// Shows the given text as it is, without querying an error code, for conditions the
			// sample detects itself.
			System.Windows.Forms.MessageBox.Show(this, FuncName, "PD5000P 出力同時セットサンプル", MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
	}
}

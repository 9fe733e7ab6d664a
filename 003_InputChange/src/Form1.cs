/*
 * Runs a Windows Forms sample that opens a digital I/O board through the PD5000P wrapper, sets
 * which inputs record transitions and on which edge, and shows the recorded transition data for
 * each 8-bit port. The Open handler stores the board handle and device ID in static fields and
 * starts a timer. Each tick compares the checked radio buttons with the cached m_chgmode and
 * m_chgdir values and writes to the board only when they differ. The read button fetches two
 * 32-bit words and splits them into eight bytes. Close, or disposal of the form, releases the
 * handle.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Pd5000pWrap;

namespace InputChange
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
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label22;
        private System.Windows.Forms.Label label23;
        private System.Windows.Forms.Button OpenButton;
        private System.Windows.Forms.Button CloseButton;
        private System.Windows.Forms.ComboBox BoardKind;
        private System.Windows.Forms.ComboBox SwitchKind;
        private System.Windows.Forms.Label BoardMsg;
        private System.Windows.Forms.RadioButton RadioModeSlct1;
        private System.Windows.Forms.RadioButton RadioModeSlct2;
        private System.Windows.Forms.RadioButton RadioModeSlct3;
        private System.Windows.Forms.RadioButton RadioModeSlct4;
        private System.Windows.Forms.RadioButton RadioDirSlct1;
        private System.Windows.Forms.RadioButton RadioDirSlct2;
        private System.Windows.Forms.RadioButton RadioDirSlct3;
        private System.Windows.Forms.RadioButton RadioDirSlct4;
		private System.Windows.Forms.Button InChgReadButton;
		private System.Windows.Forms.Button DispClrButton;
		private System.Windows.Forms.Label DispPort7;
		private System.Windows.Forms.Label DispPort6;
		private System.Windows.Forms.Label DispPort5;
		private System.Windows.Forms.Label DispPort4;
		private System.Windows.Forms.Label DispPort3;
		private System.Windows.Forms.Label DispPort2;
		private System.Windows.Forms.Label DispPort1;
		private System.Windows.Forms.Label DispPort0;
		private System.Windows.Forms.Timer timer1;
        /// <summary>
        /// Board handle filled by Dio_Open; 0 means no board is open, which Dispose checks before
        /// calling Dio_Close.
        /// </summary>
        private static int m_hBoard = 0;
        private static ushort m_devid = 0;
        private static ushort m_swno = 0;
        /// <summary>
        /// Last enable pattern written to the board, 1–4 matching the radio buttons and 0 for none
        /// yet. Open and Close reset this and m_chgdir to 0 so the next tick writes both settings
        /// again.
        /// </summary>
        private static int m_chgmode;
        private static int m_chgdir;
		

		private System.ComponentModel.IContainer components = null;

		public Form1()
		{
			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();
			BoardMsg.Text = "ボードをオープンして下さい。";

            // Preselects the fourth board entry and the switch number "0".
            BoardKind.SelectedIndex = 3;
            SwitchKind.SelectedIndex = 0;
            BoardKind.Enabled = true;
            SwitchKind.Enabled = true;
            // The timer treats an empty radio group as an error, so each group starts with its
            // first option checked.
            RadioModeSlct1.Checked = true;
            RadioDirSlct1.Checked = true;
			// Reading and clearing stay disabled until Open succeeds with a board this sample
			// supports.
			InChgReadButton.Enabled = false;
			DispClrButton.Enabled = false;
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// The board closes with the window, whether the user or a setting error closes it.
				if (m_hBoard != 0) PD5000P.Dio_Close(m_hBoard);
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
            this.BoardMsg = new System.Windows.Forms.Label();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.RadioModeSlct1 = new System.Windows.Forms.RadioButton();
            this.RadioModeSlct2 = new System.Windows.Forms.RadioButton();
            this.RadioModeSlct3 = new System.Windows.Forms.RadioButton();
            this.RadioModeSlct4 = new System.Windows.Forms.RadioButton();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.RadioDirSlct1 = new System.Windows.Forms.RadioButton();
            this.RadioDirSlct2 = new System.Windows.Forms.RadioButton();
            this.RadioDirSlct3 = new System.Windows.Forms.RadioButton();
            this.RadioDirSlct4 = new System.Windows.Forms.RadioButton();
            this.InChgReadButton = new System.Windows.Forms.Button();
            this.DispClrButton = new System.Windows.Forms.Button();
            this.label4 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.label12 = new System.Windows.Forms.Label();
            this.label13 = new System.Windows.Forms.Label();
            this.DispPort7 = new System.Windows.Forms.Label();
            this.DispPort6 = new System.Windows.Forms.Label();
            this.DispPort5 = new System.Windows.Forms.Label();
            this.DispPort4 = new System.Windows.Forms.Label();
            this.DispPort3 = new System.Windows.Forms.Label();
            this.DispPort2 = new System.Windows.Forms.Label();
            this.DispPort1 = new System.Windows.Forms.Label();
            this.DispPort0 = new System.Windows.Forms.Label();
            this.label22 = new System.Windows.Forms.Label();
            this.label23 = new System.Windows.Forms.Label();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(24, 16);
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
            this.BoardKind.Location = new System.Drawing.Point(24, 40);
            this.BoardKind.Name = "BoardKind";
            this.BoardKind.Size = new System.Drawing.Size(80, 20);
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
            this.SwitchKind.Location = new System.Drawing.Point(136, 40);
            this.SwitchKind.Name = "SwitchKind";
            this.SwitchKind.Size = new System.Drawing.Size(72, 20);
            this.SwitchKind.TabIndex = 1;
            this.SwitchKind.Text = "comboBox1";
            // 
            // OpenButton
            // 
            this.OpenButton.Location = new System.Drawing.Point(232, 32);
            this.OpenButton.Name = "OpenButton";
            this.OpenButton.Size = new System.Drawing.Size(72, 24);
            this.OpenButton.TabIndex = 2;
            this.OpenButton.Text = "Open";
            this.OpenButton.Click += new System.EventHandler(this.OpenButton_Click);
            // 
            // CloseButton
            // 
            this.CloseButton.Location = new System.Drawing.Point(328, 32);
            this.CloseButton.Name = "CloseButton";
            this.CloseButton.Size = new System.Drawing.Size(72, 24);
            this.CloseButton.TabIndex = 2;
            this.CloseButton.Text = "Close";
            this.CloseButton.Click += new System.EventHandler(this.CloseButton_Click);
            // 
            // BoardMsg
            // 
            this.BoardMsg.Location = new System.Drawing.Point(24, 72);
            this.BoardMsg.Name = "BoardMsg";
            this.BoardMsg.Size = new System.Drawing.Size(224, 16);
            this.BoardMsg.TabIndex = 3;
            this.BoardMsg.Text = "label3";
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.RadioModeSlct1);
            this.groupBox1.Controls.Add(this.RadioModeSlct2);
            this.groupBox1.Controls.Add(this.RadioModeSlct3);
            this.groupBox1.Controls.Add(this.RadioModeSlct4);
            this.groupBox1.Location = new System.Drawing.Point(24, 104);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(240, 120);
            this.groupBox1.TabIndex = 4;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "入力変化有効設定";
            // 
            // RadioModeSlct1
            // 
            this.RadioModeSlct1.Location = new System.Drawing.Point(16, 24);
            this.RadioModeSlct1.Name = "RadioModeSlct1";
            this.RadioModeSlct1.Size = new System.Drawing.Size(192, 16);
            this.RadioModeSlct1.TabIndex = 0;
            this.RadioModeSlct1.Text = "全点有効";
            // 
            // RadioModeSlct2
            // 
            this.RadioModeSlct2.Location = new System.Drawing.Point(16, 48);
            this.RadioModeSlct2.Name = "RadioModeSlct2";
            this.RadioModeSlct2.Size = new System.Drawing.Size(192, 16);
            this.RadioModeSlct2.TabIndex = 0;
            this.RadioModeSlct2.Text = "全点無効";
            // 
            // RadioModeSlct3
            // 
            this.RadioModeSlct3.Location = new System.Drawing.Point(16, 72);
            this.RadioModeSlct3.Name = "RadioModeSlct3";
            this.RadioModeSlct3.Size = new System.Drawing.Size(200, 16);
            this.RadioModeSlct3.TabIndex = 0;
            this.RadioModeSlct3.Text = "ポート０～３有効、ポート４～７無効";
            // 
            // RadioModeSlct4
            // 
            this.RadioModeSlct4.Location = new System.Drawing.Point(16, 96);
            this.RadioModeSlct4.Name = "RadioModeSlct4";
            this.RadioModeSlct4.Size = new System.Drawing.Size(200, 16);
            this.RadioModeSlct4.TabIndex = 0;
            this.RadioModeSlct4.Text = "ポート０～３無効、ポート４～７有効";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.RadioDirSlct1);
            this.groupBox2.Controls.Add(this.RadioDirSlct2);
            this.groupBox2.Controls.Add(this.RadioDirSlct3);
            this.groupBox2.Controls.Add(this.RadioDirSlct4);
            this.groupBox2.Location = new System.Drawing.Point(288, 104);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(296, 120);
            this.groupBox2.TabIndex = 4;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "入力変化方向設定";
            // 
            // RadioDirSlct1
            // 
            this.RadioDirSlct1.Location = new System.Drawing.Point(16, 24);
            this.RadioDirSlct1.Name = "RadioDirSlct1";
            this.RadioDirSlct1.Size = new System.Drawing.Size(224, 16);
            this.RadioDirSlct1.TabIndex = 0;
            this.RadioDirSlct1.Text = "全点立ち上がり";
            // 
            // RadioDirSlct2
            // 
            this.RadioDirSlct2.Location = new System.Drawing.Point(16, 48);
            this.RadioDirSlct2.Name = "RadioDirSlct2";
            this.RadioDirSlct2.Size = new System.Drawing.Size(224, 16);
            this.RadioDirSlct2.TabIndex = 0;
            this.RadioDirSlct2.Text = "全点立ち下がり";
            // 
            // RadioDirSlct3
            // 
            this.RadioDirSlct3.Location = new System.Drawing.Point(16, 72);
            this.RadioDirSlct3.Name = "RadioDirSlct3";
            this.RadioDirSlct3.Size = new System.Drawing.Size(264, 16);
            this.RadioDirSlct3.TabIndex = 0;
            this.RadioDirSlct3.Text = "ポート０～３立ち上がり、ポート４～７立ち下がり";
            // 
            // RadioDirSlct4
            // 
            this.RadioDirSlct4.Location = new System.Drawing.Point(16, 96);
            this.RadioDirSlct4.Name = "RadioDirSlct4";
            this.RadioDirSlct4.Size = new System.Drawing.Size(256, 16);
            this.RadioDirSlct4.TabIndex = 0;
            this.RadioDirSlct4.Text = "ポート０～３立ち下がり、ポート４～７立ち上がり";
            // 
            // InChgReadButton
            // 
            this.InChgReadButton.Location = new System.Drawing.Point(40, 248);
            this.InChgReadButton.Name = "InChgReadButton";
            this.InChgReadButton.Size = new System.Drawing.Size(152, 24);
            this.InChgReadButton.TabIndex = 5;
            this.InChgReadButton.Text = "入力変化情報読み出し";
            this.InChgReadButton.Click += new System.EventHandler(this.InChgReadButton_Click);
            // 
            // DispClrButton
            // 
            this.DispClrButton.Location = new System.Drawing.Point(40, 296);
            this.DispClrButton.Name = "DispClrButton";
            this.DispClrButton.Size = new System.Drawing.Size(152, 24);
            this.DispClrButton.TabIndex = 5;
            this.DispClrButton.Text = "表示のクリア";
            this.DispClrButton.Click += new System.EventHandler(this.DispClrButton_Click);
            // 
            // label4
            // 
            this.label4.Location = new System.Drawing.Point(208, 256);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(40, 16);
            this.label4.TabIndex = 6;
            this.label4.Text = "ポート";
            // 
            // label6
            // 
            this.label6.Location = new System.Drawing.Point(304, 256);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(24, 16);
            this.label6.TabIndex = 6;
            this.label6.Text = "６";
            this.label6.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label7
            // 
            this.label7.Location = new System.Drawing.Point(344, 256);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(24, 16);
            this.label7.TabIndex = 6;
            this.label7.Text = "５";
            this.label7.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label8
            // 
            this.label8.Location = new System.Drawing.Point(384, 256);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(24, 16);
            this.label8.TabIndex = 6;
            this.label8.Text = "４";
            this.label8.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label9
            // 
            this.label9.Location = new System.Drawing.Point(424, 256);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(24, 16);
            this.label9.TabIndex = 6;
            this.label9.Text = "３";
            this.label9.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label10
            // 
            this.label10.Location = new System.Drawing.Point(464, 256);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(24, 16);
            this.label10.TabIndex = 6;
            this.label10.Text = "２";
            this.label10.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label11
            // 
            this.label11.Location = new System.Drawing.Point(504, 256);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(24, 16);
            this.label11.TabIndex = 6;
            this.label11.Text = "１";
            this.label11.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label12
            // 
            this.label12.Location = new System.Drawing.Point(544, 256);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(24, 16);
            this.label12.TabIndex = 6;
            this.label12.Text = "０";
            this.label12.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label13
            // 
            this.label13.Location = new System.Drawing.Point(264, 256);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(16, 16);
            this.label13.TabIndex = 7;
            this.label13.Text = "７";
            this.label13.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort7
            // 
            this.DispPort7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort7.Location = new System.Drawing.Point(256, 272);
            this.DispPort7.Name = "DispPort7";
            this.DispPort7.Size = new System.Drawing.Size(32, 16);
            this.DispPort7.TabIndex = 7;
            this.DispPort7.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort6
            // 
            this.DispPort6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort6.Location = new System.Drawing.Point(296, 272);
            this.DispPort6.Name = "DispPort6";
            this.DispPort6.Size = new System.Drawing.Size(32, 16);
            this.DispPort6.TabIndex = 7;
            this.DispPort6.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort5
            // 
            this.DispPort5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort5.Location = new System.Drawing.Point(336, 272);
            this.DispPort5.Name = "DispPort5";
            this.DispPort5.Size = new System.Drawing.Size(32, 16);
            this.DispPort5.TabIndex = 7;
            this.DispPort5.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort4
            // 
            this.DispPort4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort4.Location = new System.Drawing.Point(376, 272);
            this.DispPort4.Name = "DispPort4";
            this.DispPort4.Size = new System.Drawing.Size(32, 16);
            this.DispPort4.TabIndex = 7;
            this.DispPort4.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort3
            // 
            this.DispPort3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort3.Location = new System.Drawing.Point(416, 272);
            this.DispPort3.Name = "DispPort3";
            this.DispPort3.Size = new System.Drawing.Size(32, 16);
            this.DispPort3.TabIndex = 7;
            this.DispPort3.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort2
            // 
            this.DispPort2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort2.Location = new System.Drawing.Point(456, 272);
            this.DispPort2.Name = "DispPort2";
            this.DispPort2.Size = new System.Drawing.Size(32, 16);
            this.DispPort2.TabIndex = 7;
            this.DispPort2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort1
            // 
            this.DispPort1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort1.Location = new System.Drawing.Point(496, 272);
            this.DispPort1.Name = "DispPort1";
            this.DispPort1.Size = new System.Drawing.Size(32, 16);
            this.DispPort1.TabIndex = 7;
            this.DispPort1.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // DispPort0
            // 
            this.DispPort0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.DispPort0.Location = new System.Drawing.Point(536, 272);
            this.DispPort0.Name = "DispPort0";
            this.DispPort0.Size = new System.Drawing.Size(32, 16);
            this.DispPort0.TabIndex = 7;
            this.DispPort0.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // label22
            // 
            this.label22.Location = new System.Drawing.Point(256, 304);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(296, 16);
            this.label22.TabIndex = 8;
            this.label22.Text = "入力変化情報の値は16進数で表示されています。";
            // 
            // label23
            // 
            this.label23.Location = new System.Drawing.Point(48, 336);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(432, 24);
            this.label23.TabIndex = 9;
            this.label23.Text = "入力信号のフィルタ設定は、パソコン起動時の初期設定値(フィルタ時定数設定値=7、遅延時間128μsec)となっています。";
            // 
            // timer1
            // 
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // Form1
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
            this.ClientSize = new System.Drawing.Size(616, 374);
            this.Controls.Add(this.label23);
            this.Controls.Add(this.label22);
            this.Controls.Add(this.label13);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.InChgReadButton);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.BoardMsg);
            this.Controls.Add(this.OpenButton);
            this.Controls.Add(this.BoardKind);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.SwitchKind);
            this.Controls.Add(this.CloseButton);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.DispClrButton);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.label11);
            this.Controls.Add(this.label12);
            this.Controls.Add(this.DispPort7);
            this.Controls.Add(this.DispPort6);
            this.Controls.Add(this.DispPort5);
            this.Controls.Add(this.DispPort4);
            this.Controls.Add(this.DispPort3);
            this.Controls.Add(this.DispPort2);
            this.Controls.Add(this.DispPort1);
            this.Controls.Add(this.DispPort0);
            this.Name = "Form1";
            this.Text = "入力変化サンプル";
            this.Load += new System.EventHandler(this.Form1_Load);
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
			Application.Run(new Form1());
		}

        private void Form1_Load(object sender, System.EventArgs e)
        {

        }

        private void OpenButton_Click(object sender, System.EventArgs e)
        {
            /* ボード名、スイッチ番号を設定 */
            ushort[] devid = { (ushort)DEV.ID_PD5006P, (ushort)DEV.ID_PD5106P, (ushort)DEV.ID_PD5206P, (ushort)DEV.ID_PD5306P };

            // The devid array follows the order of the BoardKind items, so SelectedIndex indexes
            // it directly.
            m_devid = devid[BoardKind.SelectedIndex];
            // The switch items are the decimal strings 0 to 15, so parsing the selected item
            // yields the switch number passed to Dio_Open.
            m_swno = ushort.Parse(SwitchKind.SelectedItem.ToString());
            /* オープン */
            if (!PD5000P.Dio_Open((DEV)m_devid, m_swno, false, ref m_hBoard))
            {
                BoardMsg.Text = "オープンエラー";
                ErrProc("オープン");
            }
            else
            {
                BoardMsg.Text = "オープンしました。";
                BoardKind.Enabled = false;
                SwitchKind.Enabled = false;
                OpenButton.Enabled = false;
                m_chgmode = 0;
                m_chgdir = 0;
                // For the index 1 entry the board stays open but the timer and buttons stay off,
                // which leaves Close as the only action.
                if (m_devid == (ushort)DEV.ID_PD5106P)
                {
                    ErrProcEx("PD5106Pは出力64点の為、本サンプルは機能しません\nクローズしてください");
                }
                else
                {
                    // No Interval is set, so the timer ticks at the Windows Forms default of 100
                    // ms. The first tick writes both settings because the caches were just zeroed.
                    timer1.Start();
                    InChgReadButton.Enabled = true;
                    DispClrButton.Enabled = true;
                }
            }
        }

        /// <summary>
        /// The timer is disposed before the handle is closed, so no tick runs against a closed
        /// handle.
        /// </summary>
        private void CloseButton_Click(object sender, System.EventArgs e)
        {
            /* 割込み停止 */
			timer1.Dispose();
            /* クローズ */
            if (!PD5000P.Dio_Close(m_hBoard))
            {
                BoardMsg.Text = "クローズエラー";
                ErrProc("クローズ");
            }
            else
            {
                BoardMsg.Text = "クローズしました。";
                BoardKind.Enabled = true;
                SwitchKind.Enabled = true;
                OpenButton.Enabled = true;
                // Zeroing the handle keeps Dispose from closing it a second time.
                m_hBoard = 0;
                m_devid = 0;
                m_chgmode = 0;
                m_chgdir = 0;

				InChgReadButton.Enabled = false;
				DispClrButton.Enabled = false;
            }
        }
		
		/// <summary>
		/// Reads the transition flags as two 32-bit words: indata for ports 0–3 and indata2 for
		/// ports 4–7, with each byte holding one port's eight inputs.
		/// </summary>
		private void InChgReadButton_Click(object sender, System.EventArgs e)
		{
			uint indata = 0;
			uint indata2 = 0;
			uint wk;
			uint[] dataarray = new uint[8];
			
			/* 入力変化情報読み出し */
			if (!PD5000P.Dio_ReadInTransition(m_hBoard, ref indata, ref indata2))
				ErrProc("入力変化情報読み出しエラー");
			
			else
			{
				// For indata = 0x12345678, the steps below give port 3 = 0x12, port 2 = 0x34, port
				// 1 = 0x56 and port 0 = 0x78.
				wk = indata & 0xff000000;			// ポート３分取り出し
				dataarray[3] = (wk >> 24);			// 変数indataの情報の上位８ビット
				wk = indata & 0x00ff0000;			// ポート２分取り出し
				dataarray[2] = (wk >> 16);
				wk = indata & 0x0000ff00;			// ポート１分取り出し
				dataarray[1] = (wk >> 8);
				dataarray[0] = indata & 0x000000ff;// ポート０分取り出し
				wk = indata2 & 0xff000000;			// ポート７分取り出し
				dataarray[7] = (wk >> 24);			// 変数indata2の情報の上位８ビット
				wk = indata2 & 0x00ff0000;			// ポート６分取り出し
				dataarray[6] = (wk >> 16);
				wk = indata2 & 0x0000ff00;			// ポート５分取り出し
				dataarray[5] = (wk >> 8);
				dataarray[4] = indata2 & 0x000000ff;// ポート４分取り出し
				
				// X2 prints each byte as two uppercase hex digits, so 0x0A shows as 0A.
				DispPort7.Text = dataarray[7].ToString("X2");
				DispPort6.Text = dataarray[6].ToString("X2");
				DispPort5.Text = dataarray[5].ToString("X2");
				DispPort4.Text = dataarray[4].ToString("X2");
				DispPort3.Text = dataarray[3].ToString("X2");
				DispPort2.Text = dataarray[2].ToString("X2");
				DispPort1.Text = dataarray[1].ToString("X2");
				DispPort0.Text = dataarray[0].ToString("X2");
			}
		}
		
		/// <summary>
		/// Only resets the labels to 00; nothing is sent to the board, so its recorded flags are
		/// not cleared.
		/// </summary>
		private void DispClrButton_Click(object sender, System.EventArgs e)
		{
			uint indata = 0;
			DispPort7.Text = indata.ToString("X2");
			DispPort6.Text = indata.ToString("X2");
			DispPort5.Text = indata.ToString("X2");
			DispPort4.Text = indata.ToString("X2");
			DispPort3.Text = indata.ToString("X2");
			DispPort2.Text = indata.ToString("X2");
			DispPort1.Text = indata.ToString("X2");
			DispPort0.Text = indata.ToString("X2");
		}
        /// <summary>
        /// Polls both radio groups, enable pattern first and then direction, and sends a setting to
        /// the board only when the checked button differs from the cached value.
        /// </summary>
        private void timer1_Tick(object sender, System.EventArgs e)
        {
			bool closing = false;

			if (RadioModeSlct1.Checked == true)
			{
				// In each mode call the first mask covers ports 0–3 and the second covers ports
				// 4–7, as the radio labels show; all ones enables every input in those ports.
				if (m_chgmode != 1)
				{
            		/* 入力変化有効設定 *//* 全点有効の設定 *//* 8入力ずつ */
					if (!PD5000P.Dio_SetInTransitionMode(m_hBoard, 0xffffffff, 0xffffffff))
					{
						// A failed setting disposes the timer so no further ticks fire, reports
						// the library error and closes the form. Closing the main form ends
						// Application.Run, and Dispose then releases the board.
						timer1.Dispose();
                		ErrProc("入力変化有効設定エラー\nアプリを終了します");
						closing = true;
						Close();
					}
					m_chgmode = 1;
				}
				
			}
			
			else if (RadioModeSlct2.Checked == true)
			{
				if (m_chgmode != 2)
				{
            		/* 入力変化有効設定 *//* 全点無効の設定 *//* 8入力ずつ */
					if (!PD5000P.Dio_SetInTransitionMode(m_hBoard, 0x00000000, 0x00000000))
					{
						timer1.Dispose();
                		ErrProc("入力変化有効設定エラー\nアプリを終了します");
						closing = true;
						Close();
					}
					m_chgmode = 2;
				}
			}
			
			else if (RadioModeSlct3.Checked == true)
			{
				if (m_chgmode != 3)
				{
					/* 入力変化有効設定 *//* ポートを指定して有効にする *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionMode(m_hBoard, 0xffffffff, 0x00000000))
					{
						timer1.Dispose();
						ErrProc("入力変化有効設定エラー\nアプリを終了します");
						closing = true;
						Close();
					}
					m_chgmode = 3;
				}
			}
			
			else if (RadioModeSlct4.Checked == true)
			{
				if (m_chgmode != 4)
				{
					/* 入力変化有効設定 *//* ポートを指定して有効にする *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionMode(m_hBoard, 0x00000000, 0xffffffff))
					{
						timer1.Dispose();
						ErrProc("入力変化有効設定エラー\nアプリを終了します");
						closing = true;
						Close();
					}
					m_chgmode = 4;
				}
			}
			
			else
			{
				// Reached only if no mode radio is checked. ErrProcEx is used here because no
				// library call failed.
				timer1.Dispose();
				ErrProcEx("入力変化有効設定エラー。何も選択されていません");
				closing = true;
				Close();
			}

			// Skips the direction setup once the form is closing after a failed mode setting.
			if (closing)
				return;
			
			if (RadioDirSlct1.Checked == true)
			{
				// Per the radio labels, a clear bit selects the rising edge and a set bit selects
				// the falling edge, with the same port split as the mode masks.
				if (m_chgdir != 1)
				{
					/* 入力変化方向設定 *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionDir(m_hBoard, 0x00000000, 0x00000000))
					{
						timer1.Dispose();
						ErrProc("入力変化方向設定エラー\nアプリを終了します");
						Close();
					}
					else
					{
            			/* 入力変化情報一括クリア */
			            if (!PD5000P.Dio_ClearInTransition(m_hBoard))
						{
							timer1.Dispose();
                			ErrProc("入力変化情報クリアエラー\nアプリを終了します");
							Close();
						}
					}
					m_chgdir = 1;
				}
			}
			
			else if (RadioDirSlct2.Checked == true)
			{
				// Each successful direction change is followed by Dio_ClearInTransition, so flags
				// recorded under the previous edge setting are dropped before the next read.
				if (m_chgdir != 2)
				{
					/* 入力変化方向設定 *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionDir(m_hBoard, 0xffffffff, 0xffffffff))
					{
						timer1.Dispose();
						ErrProc("入力変化方向設定エラー\nアプリを終了します");
						Close();
					}
					else
					{
						/* 入力変化情報一括クリア */
						if (!PD5000P.Dio_ClearInTransition(m_hBoard))
						{
							timer1.Dispose();
							ErrProc("入力変化情報クリアエラー\nアプリを終了します");
							Close();
						}
					}
					m_chgdir = 2;
				}
			}
			
			else if (RadioDirSlct3.Checked == true)
			{
				// Rising edge on ports 0–3 and falling edge on ports 4–7.
				if (m_chgdir != 3)
				{
					/* 入力変化方向設定 *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionDir(m_hBoard, 0x00000000, 0xffffffff))
					{
						timer1.Dispose();
						ErrProc("入力変化方向設定エラー\nアプリを終了します");
						Close();
					}
					else
					{
						/* 入力変化情報一括クリア */
						if (!PD5000P.Dio_ClearInTransition(m_hBoard))
						{
							timer1.Dispose();
							ErrProc("入力変化情報クリアエラー\nアプリを終了します");
							Close();
						}
					}
					m_chgdir = 3;
				}
			}
			
			else if (RadioDirSlct4.Checked == true)
			{
				// Falling edge on ports 0–3 and rising edge on ports 4–7, the mirror of the
				// previous case.
				if (m_chgdir != 4)
				{
					/* 入力変化方向設定 *//* 8点ごと、ポート単位で設定 */
					if (!PD5000P.Dio_SetInTransitionDir(m_hBoard, 0xffffffff, 0x00000000))
					{
						timer1.Dispose();
						ErrProc("入力変化方向設定エラー\nアプリを終了します");
						Close();
					}
					else
					{
						/* 入力変化情報一括クリア */
						if (!PD5000P.Dio_ClearInTransition(m_hBoard))
						{
							timer1.Dispose();
							ErrProc("入力変化情報クリアエラー\nアプリを終了します");
							Close();
						}
					}
					m_chgdir = 4;
				}
			}
			
			else
			{
				// Reached only if no direction radio is checked.
				timer1.Dispose();
				ErrProcEx("入力変化方向設定エラー。何も選択されていません");
				Close();
			}
		}

        /// <summary>
        /// Builds the message from the given text and the status returned by Dio_GetLastError,
        /// printed in hexadecimal.
        /// </summary>
        private void ErrProc(string FuncName)
        {
            Nmc_Status ret;
            string ErrString;

            ret = PD5000P.Dio_GetLastError();
            ErrString = FuncName + " エラー発生！　エラーコード = " + ret.ToString("X");
            MessageBox.Show(ErrString, "PD5000P 割込みサンプル",
                    MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
		/// <summary>
		/// Shows the given text as it is, for errors found by this form rather than reported by the
		/// library.
		/// </summary>
		private void ErrProcEx(string FuncName)
		{
			MessageBox.Show(FuncName, "PD5000P 割込みサンプル",
				MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
	}
}

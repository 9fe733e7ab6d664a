Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    '
    'Windows フォーム デザイナで必要です。
    '
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Timer1 = New System.Windows.Forms.Timer(components)
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.CmdOutLatchTimer = New System.Windows.Forms.Button
        Me.CmdOutLatch = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LpTimer1Unit = New System.Windows.Forms.Label
        Me.LpTimer1Exe = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.CmdOutWrite = New System.Windows.Forms.Button
        Me.RadioSlct3 = New System.Windows.Forms.RadioButton
        Me.RadioSlct2 = New System.Windows.Forms.RadioButton
        Me.RadioSlct1 = New System.Windows.Forms.RadioButton
        Me.RadioSlct4 = New System.Windows.Forms.RadioButton
        Me.RadioSlct5 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.CmbTimer1Unit = New System.Windows.Forms.ComboBox
        Me.CmbTimer1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.RadioDownDir = New System.Windows.Forms.RadioButton
        Me.RadioUpDir = New System.Windows.Forms.RadioButton
        Me.CheckTimerOutLatch = New System.Windows.Forms.CheckBox
        Me.CheckCmdOutLatch = New System.Windows.Forms.CheckBox
        Me.CmdClose = New System.Windows.Forms.Button
        Me.CmdOpen = New System.Windows.Forms.Button
        Me.CmbSwNo = New System.Windows.Forms.ComboBox
        Me.CmbBdName = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LblOpenStatus = New System.Windows.Forms.Label
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.CmdOutLatchTimer)
        Me.Frame5.Controls.Add(Me.CmdOutLatch)
        Me.Frame5.Controls.Add(Me.Label1)
        Me.Frame5.Controls.Add(Me.Label8)
        Me.Frame5.Controls.Add(Me.Label7)
        Me.Frame5.Controls.Add(Me.Label6)
        Me.Frame5.Controls.Add(Me.LpTimer1Unit)
        Me.Frame5.Controls.Add(Me.LpTimer1Exe)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(16, 472)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(457, 184)
        Me.Frame5.TabIndex = 11
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "出力同時セット実行"
        '
        'CmdOutLatchTimer
        '
        Me.CmdOutLatchTimer.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOutLatchTimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOutLatchTimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOutLatchTimer.Location = New System.Drawing.Point(16, 64)
        Me.CmdOutLatchTimer.Name = "CmdOutLatchTimer"
        Me.CmdOutLatchTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOutLatchTimer.Size = New System.Drawing.Size(145, 25)
        Me.CmdOutLatchTimer.TabIndex = 23
        Me.CmdOutLatchTimer.Text = "タイマ１実行"
        '
        'CmdOutLatch
        '
        Me.CmdOutLatch.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOutLatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOutLatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOutLatch.Location = New System.Drawing.Point(16, 24)
        Me.CmdOutLatch.Name = "CmdOutLatch"
        Me.CmdOutLatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOutLatch.Size = New System.Drawing.Size(145, 25)
        Me.CmdOutLatch.TabIndex = 22
        Me.CmdOutLatch.Text = "出力同時セット命令実行"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(304, 33)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "ただし、PD5106PとPD5306Pは同時に使用することができず、ジャンパーピンで切り替えて使用します。"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(24, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(328, 25)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "「OTSTB、命令による出力同時セット有効」をチェックした場合、OTSTB信号と命令の両方で出力同時セットができます。"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(264, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(41, 17)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "単位"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(176, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "経過"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LpTimer1Unit
        '
        Me.LpTimer1Unit.BackColor = System.Drawing.SystemColors.Control
        Me.LpTimer1Unit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LpTimer1Unit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LpTimer1Unit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LpTimer1Unit.Location = New System.Drawing.Point(264, 72)
        Me.LpTimer1Unit.Name = "LpTimer1Unit"
        Me.LpTimer1Unit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LpTimer1Unit.Size = New System.Drawing.Size(41, 17)
        Me.LpTimer1Unit.TabIndex = 25
        Me.LpTimer1Unit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LpTimer1Exe
        '
        Me.LpTimer1Exe.BackColor = System.Drawing.SystemColors.Control
        Me.LpTimer1Exe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LpTimer1Exe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LpTimer1Exe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LpTimer1Exe.Location = New System.Drawing.Point(176, 72)
        Me.LpTimer1Exe.Name = "LpTimer1Exe"
        Me.LpTimer1Exe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LpTimer1Exe.Size = New System.Drawing.Size(81, 17)
        Me.LpTimer1Exe.TabIndex = 24
        Me.LpTimer1Exe.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.CmdOutWrite)
        Me.Frame4.Controls.Add(Me.RadioSlct3)
        Me.Frame4.Controls.Add(Me.RadioSlct2)
        Me.Frame4.Controls.Add(Me.RadioSlct1)
        Me.Frame4.Controls.Add(Me.RadioSlct4)
        Me.Frame4.Controls.Add(Me.RadioSlct5)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(16, 296)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(457, 168)
        Me.Frame4.TabIndex = 10
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "出力データ設定"
        '
        'CmdOutWrite
        '
        Me.CmdOutWrite.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOutWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOutWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOutWrite.Location = New System.Drawing.Point(320, 64)
        Me.CmdOutWrite.Name = "CmdOutWrite"
        Me.CmdOutWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOutWrite.Size = New System.Drawing.Size(121, 33)
        Me.CmdOutWrite.TabIndex = 21
        Me.CmdOutWrite.Text = "出力値書込み"
        '
        'RadioSlct3
        '
        Me.RadioSlct3.BackColor = System.Drawing.SystemColors.Control
        Me.RadioSlct3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSlct3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioSlct3.Location = New System.Drawing.Point(24, 76)
        Me.RadioSlct3.Name = "RadioSlct3"
        Me.RadioSlct3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSlct3.Size = New System.Drawing.Size(280, 17)
        Me.RadioSlct3.TabIndex = 20
        Me.RadioSlct3.TabStop = True
        Me.RadioSlct3.Text = "各ポート0x01を出力(各ポート０００００００１を出力)"
        '
        'RadioSlct2
        '
        Me.RadioSlct2.BackColor = System.Drawing.SystemColors.Control
        Me.RadioSlct2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSlct2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioSlct2.Location = New System.Drawing.Point(24, 46)
        Me.RadioSlct2.Name = "RadioSlct2"
        Me.RadioSlct2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSlct2.Size = New System.Drawing.Size(280, 17)
        Me.RadioSlct2.TabIndex = 19
        Me.RadioSlct2.TabStop = True
        Me.RadioSlct2.Text = "各ポート0x00を出力(全点００)"
        '
        'RadioSlct1
        '
        Me.RadioSlct1.BackColor = System.Drawing.SystemColors.Control
        Me.RadioSlct1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSlct1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioSlct1.Location = New System.Drawing.Point(24, 16)
        Me.RadioSlct1.Name = "RadioSlct1"
        Me.RadioSlct1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSlct1.Size = New System.Drawing.Size(280, 17)
        Me.RadioSlct1.TabIndex = 18
        Me.RadioSlct1.TabStop = True
        Me.RadioSlct1.Text = "各ポート0xFFを出力(全点１)"
        '
        'RadioSlct4
        '
        Me.RadioSlct4.BackColor = System.Drawing.SystemColors.Control
        Me.RadioSlct4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSlct4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioSlct4.Location = New System.Drawing.Point(24, 106)
        Me.RadioSlct4.Name = "RadioSlct4"
        Me.RadioSlct4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSlct4.Size = New System.Drawing.Size(280, 17)
        Me.RadioSlct4.TabIndex = 20
        Me.RadioSlct4.TabStop = True
        Me.RadioSlct4.Text = "各ポート0x55を出力(各ポート０１０１０１０１を出力)"
        '
        'RadioSlct5
        '
        Me.RadioSlct5.BackColor = System.Drawing.SystemColors.Control
        Me.RadioSlct5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSlct5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioSlct5.Location = New System.Drawing.Point(24, 136)
        Me.RadioSlct5.Name = "RadioSlct5"
        Me.RadioSlct5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSlct5.Size = New System.Drawing.Size(280, 17)
        Me.RadioSlct5.TabIndex = 20
        Me.RadioSlct5.TabStop = True
        Me.RadioSlct5.Text = "各ポート0xAAを出力(各ポート１０１０１０１０を出力)"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.CheckTimerOutLatch)
        Me.Frame1.Controls.Add(Me.CheckCmdOutLatch)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(16, 120)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(457, 161)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "出力同時セット有効設定"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.CmbTimer1Unit)
        Me.Frame3.Controls.Add(Me.CmbTimer1)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(240, 88)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(201, 65)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "タイマ１"
        '
        'CmbTimer1Unit
        '
        Me.CmbTimer1Unit.BackColor = System.Drawing.SystemColors.Window
        Me.CmbTimer1Unit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbTimer1Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimer1Unit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbTimer1Unit.Items.AddRange(New Object() {"μs", "ms"})
        Me.CmbTimer1Unit.Location = New System.Drawing.Point(104, 32)
        Me.CmbTimer1Unit.Name = "CmbTimer1Unit"
        Me.CmbTimer1Unit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbTimer1Unit.Size = New System.Drawing.Size(57, 20)
        Me.CmbTimer1Unit.TabIndex = 15
        '
        'CmbTimer1
        '
        Me.CmbTimer1.BackColor = System.Drawing.SystemColors.Window
        Me.CmbTimer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbTimer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimer1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbTimer1.Items.AddRange(New Object() {"0", "500", "1000", "2000", "3000", "10000", "32767"})
        Me.CmbTimer1.Location = New System.Drawing.Point(24, 32)
        Me.CmbTimer1.Name = "CmbTimer1"
        Me.CmbTimer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbTimer1.Size = New System.Drawing.Size(73, 20)
        Me.CmbTimer1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(104, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "単位"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "値"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.RadioDownDir)
        Me.Frame2.Controls.Add(Me.RadioUpDir)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(240, 24)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(201, 49)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "OTSTB変化方向"
        '
        'RadioDownDir
        '
        Me.RadioDownDir.BackColor = System.Drawing.SystemColors.Control
        Me.RadioDownDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioDownDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioDownDir.Location = New System.Drawing.Point(104, 24)
        Me.RadioDownDir.Name = "RadioDownDir"
        Me.RadioDownDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioDownDir.Size = New System.Drawing.Size(89, 17)
        Me.RadioDownDir.TabIndex = 13
        Me.RadioDownDir.TabStop = True
        Me.RadioDownDir.Text = "立ち下がり"
        '
        'RadioUpDir
        '
        Me.RadioUpDir.BackColor = System.Drawing.SystemColors.Control
        Me.RadioUpDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioUpDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioUpDir.Location = New System.Drawing.Point(8, 24)
        Me.RadioUpDir.Name = "RadioUpDir"
        Me.RadioUpDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioUpDir.Size = New System.Drawing.Size(89, 17)
        Me.RadioUpDir.TabIndex = 12
        Me.RadioUpDir.TabStop = True
        Me.RadioUpDir.Text = "立ち上がり"
        '
        'CheckTimerOutLatch
        '
        Me.CheckTimerOutLatch.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTimerOutLatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTimerOutLatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTimerOutLatch.Location = New System.Drawing.Point(8, 112)
        Me.CheckTimerOutLatch.Name = "CheckTimerOutLatch"
        Me.CheckTimerOutLatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTimerOutLatch.Size = New System.Drawing.Size(201, 17)
        Me.CheckTimerOutLatch.TabIndex = 7
        Me.CheckTimerOutLatch.Text = "タイマ１による出力同時セット有効"
        '
        'CheckCmdOutLatch
        '
        Me.CheckCmdOutLatch.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCmdOutLatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckCmdOutLatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckCmdOutLatch.Location = New System.Drawing.Point(8, 40)
        Me.CheckCmdOutLatch.Name = "CheckCmdOutLatch"
        Me.CheckCmdOutLatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckCmdOutLatch.Size = New System.Drawing.Size(225, 17)
        Me.CheckCmdOutLatch.TabIndex = 6
        Me.CheckCmdOutLatch.Text = "OTSTB、命令による出力同時セット有効"
        '
        'CmdClose
        '
        Me.CmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.CmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClose.Location = New System.Drawing.Point(304, 32)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdClose.Size = New System.Drawing.Size(65, 25)
        Me.CmdClose.TabIndex = 3
        Me.CmdClose.Text = "Close"
        '
        'CmdOpen
        '
        Me.CmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOpen.Location = New System.Drawing.Point(224, 32)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOpen.Size = New System.Drawing.Size(65, 25)
        Me.CmdOpen.TabIndex = 2
        Me.CmdOpen.Text = "Open"
        '
        'CmbSwNo
        '
        Me.CmbSwNo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSwNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSwNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSwNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSwNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.CmbSwNo.Location = New System.Drawing.Point(128, 40)
        Me.CmbSwNo.Name = "CmbSwNo"
        Me.CmbSwNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSwNo.Size = New System.Drawing.Size(73, 20)
        Me.CmbSwNo.TabIndex = 1
        '
        'CmbBdName
        '
        Me.CmbBdName.BackColor = System.Drawing.SystemColors.Window
        Me.CmbBdName.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbBdName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBdName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbBdName.Items.AddRange(New Object() {"PD5006P", "PD5106P", "PD5206P", "PD5306P"})
        Me.CmbBdName.Location = New System.Drawing.Point(16, 40)
        Me.CmbBdName.Name = "CmbBdName"
        Me.CmbBdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbBdName.Size = New System.Drawing.Size(89, 20)
        Me.CmbBdName.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(128, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(73, 25)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "スイッチ番号"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(89, 17)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "ボード名"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblOpenStatus
        '
        Me.LblOpenStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LblOpenStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblOpenStatus.ForeColor = System.Drawing.Color.Red
        Me.LblOpenStatus.Location = New System.Drawing.Point(16, 80)
        Me.LblOpenStatus.Name = "LblOpenStatus"
        Me.LblOpenStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblOpenStatus.Size = New System.Drawing.Size(369, 25)
        Me.LblOpenStatus.TabIndex = 4
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(489, 678)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.CmdOpen)
        Me.Controls.Add(Me.CmbSwNo)
        Me.Controls.Add(Me.CmbBdName)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LblOpenStatus)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(385, 192)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "出力同時セットサンプル"
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents CmdOutLatchTimer As System.Windows.Forms.Button
	Public WithEvents CmdOutLatch As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents LpTimer1Unit As System.Windows.Forms.Label
	Public WithEvents LpTimer1Exe As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents CmdOutWrite As System.Windows.Forms.Button
	Public WithEvents RadioSlct3 As System.Windows.Forms.RadioButton
	Public WithEvents RadioSlct2 As System.Windows.Forms.RadioButton
	Public WithEvents RadioSlct1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents CmbTimer1Unit As System.Windows.Forms.ComboBox
	Public WithEvents CmbTimer1 As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents RadioDownDir As System.Windows.Forms.RadioButton
	Public WithEvents RadioUpDir As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents CheckTimerOutLatch As System.Windows.Forms.CheckBox
	Public WithEvents CheckCmdOutLatch As System.Windows.Forms.CheckBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CmdClose As System.Windows.Forms.Button
	Public WithEvents CmdOpen As System.Windows.Forms.Button
	Public WithEvents CmbSwNo As System.Windows.Forms.ComboBox
	Public WithEvents CmbBdName As System.Windows.Forms.ComboBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents LblOpenStatus As System.Windows.Forms.Label
    Public WithEvents RadioSlct4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioSlct5 As System.Windows.Forms.RadioButton
End Class

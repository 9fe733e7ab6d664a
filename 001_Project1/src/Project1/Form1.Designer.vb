Namespace Project1
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Cmd_TimerStart0 As System.Windows.Forms.Button
    Public WithEvents Cmd_TimerStart1 As System.Windows.Forms.Button
    Public WithEvents _Lbl_ExecTimerValue_0 As System.Windows.Forms.Label
    Public WithEvents _Lbl_ExecTimerUnit_0 As System.Windows.Forms.Label
    Public WithEvents _Lbl_ExecTimerValue_1 As System.Windows.Forms.Label
    Public WithEvents _Lbl_ExecTimerUnit_1 As System.Windows.Forms.Label
    Public WithEvents Lbl_TimerUnit1 As System.Windows.Forms.Label
    Public WithEvents Lbl_TimerUnit0 As System.Windows.Forms.Label
    Public WithEvents Lbl_TimerValue1 As System.Windows.Forms.Label
    Public WithEvents Lbl_TimerValue0 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents CmdClose As System.Windows.Forms.Button
    Public WithEvents CmbSwNo As System.Windows.Forms.ComboBox
    Public WithEvents CmdOpen As System.Windows.Forms.Button
    Public WithEvents CmBdName As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LblOpenStatus As System.Windows.Forms.Label
    Public WithEvents Lbl_ExecTimerUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Lbl_ExecTimerValue As Microsoft.VisualBasic.Compatibility.VB6.LabelArray

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Cmd_TimerStart0 = New System.Windows.Forms.Button
        Me.Cmd_TimerStart1 = New System.Windows.Forms.Button
        Me._Lbl_ExecTimerValue_0 = New System.Windows.Forms.Label
        Me._Lbl_ExecTimerUnit_0 = New System.Windows.Forms.Label
        Me._Lbl_ExecTimerValue_1 = New System.Windows.Forms.Label
        Me._Lbl_ExecTimerUnit_1 = New System.Windows.Forms.Label
        Me.Lbl_TimerUnit1 = New System.Windows.Forms.Label
        Me.Lbl_TimerUnit0 = New System.Windows.Forms.Label
        Me.Lbl_TimerValue1 = New System.Windows.Forms.Label
        Me.Lbl_TimerValue0 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(components)
        Me.CmdClose = New System.Windows.Forms.Button
        Me.CmbSwNo = New System.Windows.Forms.ComboBox
        Me.CmdOpen = New System.Windows.Forms.Button
        Me.CmBdName = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblOpenStatus = New System.Windows.Forms.Label
        Me.Lbl_ExecTimerUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
        Me.Lbl_ExecTimerValue = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Lbl_ExecTimerUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl_ExecTimerValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Cmd_TimerStart0)
        Me.Frame2.Controls.Add(Me.Cmd_TimerStart1)
        Me.Frame2.Controls.Add(Me._Lbl_ExecTimerValue_0)
        Me.Frame2.Controls.Add(Me._Lbl_ExecTimerUnit_0)
        Me.Frame2.Controls.Add(Me._Lbl_ExecTimerValue_1)
        Me.Frame2.Controls.Add(Me._Lbl_ExecTimerUnit_1)
        Me.Frame2.Controls.Add(Me.Lbl_TimerUnit1)
        Me.Frame2.Controls.Add(Me.Lbl_TimerUnit0)
        Me.Frame2.Controls.Add(Me.Lbl_TimerValue1)
        Me.Frame2.Controls.Add(Me.Lbl_TimerValue0)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(21, 75)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(414, 97)
        Me.Frame2.TabIndex = 11
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "タイマ"
        '
        'Cmd_TimerStart0
        '
        Me.Cmd_TimerStart0.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_TimerStart0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_TimerStart0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_TimerStart0.Location = New System.Drawing.Point(320, 39)
        Me.Cmd_TimerStart0.Name = "Cmd_TimerStart0"
        Me.Cmd_TimerStart0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_TimerStart0.Size = New System.Drawing.Size(78, 22)
        Me.Cmd_TimerStart0.TabIndex = 13
        Me.Cmd_TimerStart0.Text = "タイマ０ 開始"
        '
        'Cmd_TimerStart1
        '
        Me.Cmd_TimerStart1.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_TimerStart1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_TimerStart1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_TimerStart1.Location = New System.Drawing.Point(320, 64)
        Me.Cmd_TimerStart1.Name = "Cmd_TimerStart1"
        Me.Cmd_TimerStart1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_TimerStart1.Size = New System.Drawing.Size(78, 22)
        Me.Cmd_TimerStart1.TabIndex = 12
        Me.Cmd_TimerStart1.Text = "タイマ１ 開始"
        '
        '_Lbl_ExecTimerValue_0
        '
        Me._Lbl_ExecTimerValue_0.BackColor = System.Drawing.SystemColors.Control
        Me._Lbl_ExecTimerValue_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Lbl_ExecTimerValue_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lbl_ExecTimerValue_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExecTimerValue.SetIndex(Me._Lbl_ExecTimerValue_0, CType(0, Short))
        Me._Lbl_ExecTimerValue_0.Location = New System.Drawing.Point(192, 40)
        Me._Lbl_ExecTimerValue_0.Name = "_Lbl_ExecTimerValue_0"
        Me._Lbl_ExecTimerValue_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lbl_ExecTimerValue_0.Size = New System.Drawing.Size(71, 19)
        Me._Lbl_ExecTimerValue_0.TabIndex = 25
        Me._Lbl_ExecTimerValue_0.Text = "0"
        Me._Lbl_ExecTimerValue_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Lbl_ExecTimerUnit_0
        '
        Me._Lbl_ExecTimerUnit_0.BackColor = System.Drawing.SystemColors.Control
        Me._Lbl_ExecTimerUnit_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Lbl_ExecTimerUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lbl_ExecTimerUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExecTimerUnit.SetIndex(Me._Lbl_ExecTimerUnit_0, CType(0, Short))
        Me._Lbl_ExecTimerUnit_0.Location = New System.Drawing.Point(264, 40)
        Me._Lbl_ExecTimerUnit_0.Name = "_Lbl_ExecTimerUnit_0"
        Me._Lbl_ExecTimerUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lbl_ExecTimerUnit_0.Size = New System.Drawing.Size(36, 19)
        Me._Lbl_ExecTimerUnit_0.TabIndex = 24
        Me._Lbl_ExecTimerUnit_0.Text = "μs"
        Me._Lbl_ExecTimerUnit_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Lbl_ExecTimerValue_1
        '
        Me._Lbl_ExecTimerValue_1.BackColor = System.Drawing.SystemColors.Control
        Me._Lbl_ExecTimerValue_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Lbl_ExecTimerValue_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lbl_ExecTimerValue_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExecTimerValue.SetIndex(Me._Lbl_ExecTimerValue_1, CType(1, Short))
        Me._Lbl_ExecTimerValue_1.Location = New System.Drawing.Point(192, 64)
        Me._Lbl_ExecTimerValue_1.Name = "_Lbl_ExecTimerValue_1"
        Me._Lbl_ExecTimerValue_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lbl_ExecTimerValue_1.Size = New System.Drawing.Size(71, 19)
        Me._Lbl_ExecTimerValue_1.TabIndex = 23
        Me._Lbl_ExecTimerValue_1.Text = "0"
        Me._Lbl_ExecTimerValue_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Lbl_ExecTimerUnit_1
        '
        Me._Lbl_ExecTimerUnit_1.BackColor = System.Drawing.SystemColors.Control
        Me._Lbl_ExecTimerUnit_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Lbl_ExecTimerUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lbl_ExecTimerUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExecTimerUnit.SetIndex(Me._Lbl_ExecTimerUnit_1, CType(1, Short))
        Me._Lbl_ExecTimerUnit_1.Location = New System.Drawing.Point(264, 64)
        Me._Lbl_ExecTimerUnit_1.Name = "_Lbl_ExecTimerUnit_1"
        Me._Lbl_ExecTimerUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lbl_ExecTimerUnit_1.Size = New System.Drawing.Size(36, 19)
        Me._Lbl_ExecTimerUnit_1.TabIndex = 22
        Me._Lbl_ExecTimerUnit_1.Text = "μs"
        Me._Lbl_ExecTimerUnit_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_TimerUnit1
        '
        Me.Lbl_TimerUnit1.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_TimerUnit1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_TimerUnit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_TimerUnit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_TimerUnit1.Location = New System.Drawing.Point(144, 64)
        Me.Lbl_TimerUnit1.Name = "Lbl_TimerUnit1"
        Me.Lbl_TimerUnit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_TimerUnit1.Size = New System.Drawing.Size(36, 19)
        Me.Lbl_TimerUnit1.TabIndex = 21
        Me.Lbl_TimerUnit1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_TimerUnit0
        '
        Me.Lbl_TimerUnit0.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_TimerUnit0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_TimerUnit0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_TimerUnit0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_TimerUnit0.Location = New System.Drawing.Point(144, 40)
        Me.Lbl_TimerUnit0.Name = "Lbl_TimerUnit0"
        Me.Lbl_TimerUnit0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_TimerUnit0.Size = New System.Drawing.Size(36, 19)
        Me.Lbl_TimerUnit0.TabIndex = 20
        Me.Lbl_TimerUnit0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_TimerValue1
        '
        Me.Lbl_TimerValue1.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_TimerValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_TimerValue1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_TimerValue1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_TimerValue1.Location = New System.Drawing.Point(72, 64)
        Me.Lbl_TimerValue1.Name = "Lbl_TimerValue1"
        Me.Lbl_TimerValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_TimerValue1.Size = New System.Drawing.Size(71, 19)
        Me.Lbl_TimerValue1.TabIndex = 19
        Me.Lbl_TimerValue1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_TimerValue0
        '
        Me.Lbl_TimerValue0.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_TimerValue0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_TimerValue0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_TimerValue0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_TimerValue0.Location = New System.Drawing.Point(72, 40)
        Me.Lbl_TimerValue0.Name = "Lbl_TimerValue0"
        Me.Lbl_TimerValue0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_TimerValue0.Size = New System.Drawing.Size(71, 19)
        Me.Lbl_TimerValue0.TabIndex = 18
        Me.Lbl_TimerValue0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "タイマ１"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "タイマ０"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(70, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "タイマ値 設定内容"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(196, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "動作タイマ値読み出し"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(21, 180)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(414, 79)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(14, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(372, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "割り込みが発生した時に、メッセージボックスを表示します。"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(372, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "各タイマを開始すると、タイマが停止した時に割り込みが発生します。"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(372, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "本アプリケーションでは、タイマ０とタイマ１の割り込みを設定しています。"
        '
        'CmdClose
        '
        Me.CmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.CmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClose.Location = New System.Drawing.Point(280, 24)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdClose.Size = New System.Drawing.Size(57, 19)
        Me.CmdClose.TabIndex = 3
        Me.CmdClose.Text = "Close"
        '
        'CmbSwNo
        '
        Me.CmbSwNo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSwNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSwNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSwNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSwNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.CmbSwNo.Location = New System.Drawing.Point(119, 24)
        Me.CmbSwNo.Name = "CmbSwNo"
        Me.CmbSwNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSwNo.Size = New System.Drawing.Size(78, 20)
        Me.CmbSwNo.TabIndex = 2
        '
        'CmdOpen
        '
        Me.CmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOpen.Location = New System.Drawing.Point(217, 24)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOpen.Size = New System.Drawing.Size(57, 19)
        Me.CmdOpen.TabIndex = 1
        Me.CmdOpen.Text = "Open"
        '
        'CmBdName
        '
        Me.CmBdName.BackColor = System.Drawing.SystemColors.Window
        Me.CmBdName.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmBdName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBdName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmBdName.Items.AddRange(New Object() {"PD5006P", "PD5106P", "PD5206P", "PD5306P"})
        Me.CmBdName.Location = New System.Drawing.Point(28, 24)
        Me.CmBdName.Name = "CmBdName"
        Me.CmBdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmBdName.Size = New System.Drawing.Size(78, 20)
        Me.CmBdName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(119, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "スイッチ番号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(28, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ボード名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblOpenStatus
        '
        Me.LblOpenStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LblOpenStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblOpenStatus.ForeColor = System.Drawing.Color.Red
        Me.LblOpenStatus.Location = New System.Drawing.Point(28, 51)
        Me.LblOpenStatus.Name = "LblOpenStatus"
        Me.LblOpenStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblOpenStatus.Size = New System.Drawing.Size(302, 16)
        Me.LblOpenStatus.TabIndex = 4
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(455, 271)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.CmbSwNo)
        Me.Controls.Add(Me.CmdOpen)
        Me.Controls.Add(Me.CmBdName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblOpenStatus)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "割り込みサンプル"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.Lbl_ExecTimerUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl_ExecTimerValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

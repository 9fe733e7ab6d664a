Partial Class Form1
#Region "Windows フォーム デザイナで生成されたコード "
	'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdClose As System.Windows.Forms.Button
	Public WithEvents CmbSwNo As System.Windows.Forms.ComboBox
	Public WithEvents CmdOpen As System.Windows.Forms.Button
	Public WithEvents CmBdName As System.Windows.Forms.ComboBox
	Public WithEvents _CmbSigNo_nBit_2 As System.Windows.Forms.ComboBox
	Public WithEvents _CmbSigNo_nBit_1 As System.Windows.Forms.ComboBox
	Public WithEvents Cmd_In_nBit As System.Windows.Forms.Button
	Public WithEvents _CmbSigNo_nBit_0 As System.Windows.Forms.ComboBox
	Public WithEvents CmbSigNo_1Bit As System.Windows.Forms.ComboBox
	Public WithEvents Cmd_In_1Bit As System.Windows.Forms.Button
	Public WithEvents _Data_nBit_2 As System.Windows.Forms.Label
	Public WithEvents _Data_nBit_1 As System.Windows.Forms.Label
	Public WithEvents _Data_nBit_0 As System.Windows.Forms.Label
	Public WithEvents Data_1Bit As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _OptIoDir_4 As System.Windows.Forms.RadioButton
	Public WithEvents _OptIoDir_3 As System.Windows.Forms.RadioButton
	Public WithEvents _OptIoDir_2 As System.Windows.Forms.RadioButton
	Public WithEvents _OptIoDir_1 As System.Windows.Forms.RadioButton
	Public WithEvents _OptIoDir_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _CmbPortNo_nByte_2 As System.Windows.Forms.ComboBox
	Public WithEvents _CmbPortNo_nByte_1 As System.Windows.Forms.ComboBox
	Public WithEvents Cmd_In_nByte As System.Windows.Forms.Button
	Public WithEvents _CmbPortNo_nByte_0 As System.Windows.Forms.ComboBox
	Public WithEvents CmbPortNo_8Byte As System.Windows.Forms.ComboBox
	Public WithEvents Cmd_In_8Byte As System.Windows.Forms.Button
	Public WithEvents Cmd_In_4Byte As System.Windows.Forms.Button
	Public WithEvents CmbPortNo_4Byte As System.Windows.Forms.ComboBox
	Public WithEvents CmbPortNo_2Byte As System.Windows.Forms.ComboBox
	Public WithEvents Cmd_In_2Byte As System.Windows.Forms.Button
	Public WithEvents Cmd_In_1Byte As System.Windows.Forms.Button
	Public WithEvents CmbPortNo_1Byte As System.Windows.Forms.ComboBox
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents _Data_nByte_2 As System.Windows.Forms.Label
	Public WithEvents _Data_nByte_1 As System.Windows.Forms.Label
	Public WithEvents _Data_nByte_0 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Data_8Byte_1 As System.Windows.Forms.Label
	Public WithEvents _Data_8Byte_0 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Data_4Byte As System.Windows.Forms.Label
	Public WithEvents Data_2Byte As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Data_1Byte As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LblOpenStatus As System.Windows.Forms.Label
	Public WithEvents CmbPortNo_nByte As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents CmbSigNo_nBit As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Data_8Byte As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Data_nBit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Data_nByte As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents OptIoDir As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CmdClose = New System.Windows.Forms.Button
		Me.CmbSwNo = New System.Windows.Forms.ComboBox
		Me.CmdOpen = New System.Windows.Forms.Button
		Me.CmBdName = New System.Windows.Forms.ComboBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me._CmbSigNo_nBit_2 = New System.Windows.Forms.ComboBox
		Me._CmbSigNo_nBit_1 = New System.Windows.Forms.ComboBox
		Me.Cmd_In_nBit = New System.Windows.Forms.Button
		Me._CmbSigNo_nBit_0 = New System.Windows.Forms.ComboBox
		Me.CmbSigNo_1Bit = New System.Windows.Forms.ComboBox
		Me.Cmd_In_1Bit = New System.Windows.Forms.Button
		Me._Data_nBit_2 = New System.Windows.Forms.Label
		Me._Data_nBit_1 = New System.Windows.Forms.Label
		Me._Data_nBit_0 = New System.Windows.Forms.Label
		Me.Data_1Bit = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._OptIoDir_4 = New System.Windows.Forms.RadioButton
		Me._OptIoDir_3 = New System.Windows.Forms.RadioButton
		Me._OptIoDir_2 = New System.Windows.Forms.RadioButton
		Me._OptIoDir_1 = New System.Windows.Forms.RadioButton
		Me._OptIoDir_0 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._CmbPortNo_nByte_2 = New System.Windows.Forms.ComboBox
		Me._CmbPortNo_nByte_1 = New System.Windows.Forms.ComboBox
		Me.Cmd_In_nByte = New System.Windows.Forms.Button
		Me._CmbPortNo_nByte_0 = New System.Windows.Forms.ComboBox
		Me.CmbPortNo_8Byte = New System.Windows.Forms.ComboBox
		Me.Cmd_In_8Byte = New System.Windows.Forms.Button
		Me.Cmd_In_4Byte = New System.Windows.Forms.Button
		Me.CmbPortNo_4Byte = New System.Windows.Forms.ComboBox
		Me.CmbPortNo_2Byte = New System.Windows.Forms.ComboBox
		Me.Cmd_In_2Byte = New System.Windows.Forms.Button
		Me.Cmd_In_1Byte = New System.Windows.Forms.Button
		Me.CmbPortNo_1Byte = New System.Windows.Forms.ComboBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me._Data_nByte_2 = New System.Windows.Forms.Label
		Me._Data_nByte_1 = New System.Windows.Forms.Label
		Me._Data_nByte_0 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me._Data_8Byte_1 = New System.Windows.Forms.Label
		Me._Data_8Byte_0 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Data_4Byte = New System.Windows.Forms.Label
		Me.Data_2Byte = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Data_1Byte = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.LblOpenStatus = New System.Windows.Forms.Label
		Me.CmbPortNo_nByte = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.CmbSigNo_nBit = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.Data_8Byte = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Data_nBit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Data_nByte = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.OptIoDir = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Frame4.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.CmbPortNo_nByte, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CmbSigNo_nBit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Data_8Byte, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Data_nBit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Data_nByte, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OptIoDir, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		Me.CmdClose.TabIndex = 54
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
		Me.CmbSwNo.TabIndex = 53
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
		Me.CmdOpen.TabIndex = 52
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
		Me.CmBdName.TabIndex = 51
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me._CmbSigNo_nBit_2)
		Me.Frame4.Controls.Add(Me._CmbSigNo_nBit_1)
		Me.Frame4.Controls.Add(Me.Cmd_In_nBit)
		Me.Frame4.Controls.Add(Me._CmbSigNo_nBit_0)
		Me.Frame4.Controls.Add(Me.CmbSigNo_1Bit)
		Me.Frame4.Controls.Add(Me.Cmd_In_1Bit)
		Me.Frame4.Controls.Add(Me._Data_nBit_2)
		Me.Frame4.Controls.Add(Me._Data_nBit_1)
		Me.Frame4.Controls.Add(Me._Data_nBit_0)
		Me.Frame4.Controls.Add(Me.Data_1Bit)
		Me.Frame4.Controls.Add(Me.Label16)
		Me.Frame4.Controls.Add(Me.Label15)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(14, 411)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(421, 133)
		Me.Frame4.TabIndex = 28
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "信号番号指定の入力値・出力値読み出し"
		'
		'_CmbSigNo_nBit_2
		'
		Me._CmbSigNo_nBit_2.BackColor = System.Drawing.SystemColors.Window
		Me._CmbSigNo_nBit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbSigNo_nBit_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbSigNo_nBit_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbSigNo_nBit.SetIndex(Me._CmbSigNo_nBit_2, CType(2, Short))
		Me._CmbSigNo_nBit_2.Items.AddRange(New Object() {"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
		Me._CmbSigNo_nBit_2.Location = New System.Drawing.Point(147, 102)
		Me._CmbSigNo_nBit_2.Name = "_CmbSigNo_nBit_2"
		Me._CmbSigNo_nBit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbSigNo_nBit_2.Size = New System.Drawing.Size(57, 20)
		Me._CmbSigNo_nBit_2.TabIndex = 48
		'
		'_CmbSigNo_nBit_1
		'
		Me._CmbSigNo_nBit_1.BackColor = System.Drawing.SystemColors.Window
		Me._CmbSigNo_nBit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbSigNo_nBit_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbSigNo_nBit_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbSigNo_nBit.SetIndex(Me._CmbSigNo_nBit_1, CType(1, Short))
		Me._CmbSigNo_nBit_1.Items.AddRange(New Object() {"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
		Me._CmbSigNo_nBit_1.Location = New System.Drawing.Point(147, 84)
		Me._CmbSigNo_nBit_1.Name = "_CmbSigNo_nBit_1"
		Me._CmbSigNo_nBit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbSigNo_nBit_1.Size = New System.Drawing.Size(57, 20)
		Me._CmbSigNo_nBit_1.TabIndex = 47
		'
		'Cmd_In_nBit
		'
		Me.Cmd_In_nBit.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_nBit.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_nBit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_nBit.Location = New System.Drawing.Point(21, 66)
		Me.Cmd_In_nBit.Name = "Cmd_In_nBit"
		Me.Cmd_In_nBit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_nBit.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_nBit.TabIndex = 45
		Me.Cmd_In_nBit.Text = "複数Bit 読み出し"
		'
		'_CmbSigNo_nBit_0
		'
		Me._CmbSigNo_nBit_0.BackColor = System.Drawing.SystemColors.Window
		Me._CmbSigNo_nBit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbSigNo_nBit_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbSigNo_nBit_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbSigNo_nBit.SetIndex(Me._CmbSigNo_nBit_0, CType(0, Short))
		Me._CmbSigNo_nBit_0.Items.AddRange(New Object() {"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
		Me._CmbSigNo_nBit_0.Location = New System.Drawing.Point(147, 66)
		Me._CmbSigNo_nBit_0.Name = "_CmbSigNo_nBit_0"
		Me._CmbSigNo_nBit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbSigNo_nBit_0.Size = New System.Drawing.Size(57, 20)
		Me._CmbSigNo_nBit_0.TabIndex = 44
		'
		'CmbSigNo_1Bit
		'
		Me.CmbSigNo_1Bit.BackColor = System.Drawing.SystemColors.Window
		Me.CmbSigNo_1Bit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbSigNo_1Bit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbSigNo_1Bit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbSigNo_1Bit.Items.AddRange(New Object() {"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
		Me.CmbSigNo_1Bit.Location = New System.Drawing.Point(147, 36)
		Me.CmbSigNo_1Bit.Name = "CmbSigNo_1Bit"
		Me.CmbSigNo_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbSigNo_1Bit.Size = New System.Drawing.Size(57, 20)
		Me.CmbSigNo_1Bit.TabIndex = 30
		'
		'Cmd_In_1Bit
		'
		Me.Cmd_In_1Bit.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_1Bit.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_1Bit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_1Bit.Location = New System.Drawing.Point(21, 36)
		Me.Cmd_In_1Bit.Name = "Cmd_In_1Bit"
		Me.Cmd_In_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_1Bit.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_1Bit.TabIndex = 29
		Me.Cmd_In_1Bit.Text = "1 Bit 読み出し"
		'
		'_Data_nBit_2
		'
		Me._Data_nBit_2.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nBit_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nBit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nBit_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nBit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nBit.SetIndex(Me._Data_nBit_2, CType(2, Short))
		Me._Data_nBit_2.Location = New System.Drawing.Point(217, 102)
		Me._Data_nBit_2.Name = "_Data_nBit_2"
		Me._Data_nBit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nBit_2.Size = New System.Drawing.Size(78, 19)
		Me._Data_nBit_2.TabIndex = 50
		Me._Data_nBit_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Data_nBit_1
		'
		Me._Data_nBit_1.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nBit_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nBit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nBit_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nBit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nBit.SetIndex(Me._Data_nBit_1, CType(1, Short))
		Me._Data_nBit_1.Location = New System.Drawing.Point(217, 84)
		Me._Data_nBit_1.Name = "_Data_nBit_1"
		Me._Data_nBit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nBit_1.Size = New System.Drawing.Size(78, 19)
		Me._Data_nBit_1.TabIndex = 49
		Me._Data_nBit_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Data_nBit_0
		'
		Me._Data_nBit_0.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nBit_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nBit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nBit_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nBit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nBit.SetIndex(Me._Data_nBit_0, CType(0, Short))
		Me._Data_nBit_0.Location = New System.Drawing.Point(217, 66)
		Me._Data_nBit_0.Name = "_Data_nBit_0"
		Me._Data_nBit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nBit_0.Size = New System.Drawing.Size(78, 19)
		Me._Data_nBit_0.TabIndex = 46
		Me._Data_nBit_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Data_1Bit
		'
		Me.Data_1Bit.BackColor = System.Drawing.SystemColors.Control
		Me.Data_1Bit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Data_1Bit.Cursor = System.Windows.Forms.Cursors.Default
		Me.Data_1Bit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Data_1Bit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_1Bit.Location = New System.Drawing.Point(217, 36)
		Me.Data_1Bit.Name = "Data_1Bit"
		Me.Data_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Data_1Bit.Size = New System.Drawing.Size(78, 19)
		Me.Data_1Bit.TabIndex = 33
		Me.Data_1Bit.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(210, 21)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(99, 16)
		Me.Label16.TabIndex = 32
		Me.Label16.Text = "読み出しデータ"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(147, 21)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(57, 16)
		Me.Label15.TabIndex = 31
		Me.Label15.Text = "信号名"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me._OptIoDir_4)
		Me.Frame3.Controls.Add(Me._OptIoDir_3)
		Me.Frame3.Controls.Add(Me._OptIoDir_2)
		Me.Frame3.Controls.Add(Me._OptIoDir_1)
		Me.Frame3.Controls.Add(Me._OptIoDir_0)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(14, 75)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(421, 118)
		Me.Frame3.TabIndex = 21
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "入力／出力の指定 （PD5306Pのみ）"
		'
		'_OptIoDir_4
		'
		Me._OptIoDir_4.BackColor = System.Drawing.SystemColors.Control
		Me._OptIoDir_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._OptIoDir_4.Enabled = False
		Me._OptIoDir_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptIoDir.SetIndex(Me._OptIoDir_4, CType(4, Short))
		Me._OptIoDir_4.Location = New System.Drawing.Point(21, 90)
		Me._OptIoDir_4.Name = "_OptIoDir_4"
		Me._OptIoDir_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OptIoDir_4.Size = New System.Drawing.Size(358, 19)
		Me._OptIoDir_4.TabIndex = 26
		Me._OptIoDir_4.TabStop = True
		Me._OptIoDir_4.Text = "全ポートのSNx7信号を出力信号、その他の信号を入力信号にする"
		'
		'_OptIoDir_3
		'
		Me._OptIoDir_3.BackColor = System.Drawing.SystemColors.Control
		Me._OptIoDir_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._OptIoDir_3.Enabled = False
		Me._OptIoDir_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptIoDir.SetIndex(Me._OptIoDir_3, CType(3, Short))
		Me._OptIoDir_3.Location = New System.Drawing.Point(21, 72)
		Me._OptIoDir_3.Name = "_OptIoDir_3"
		Me._OptIoDir_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OptIoDir_3.Size = New System.Drawing.Size(309, 19)
		Me._OptIoDir_3.TabIndex = 25
		Me._OptIoDir_3.TabStop = True
		Me._OptIoDir_3.Text = "ポート0,2,4,6を入力信号、ポート1,3,5,7を出力信号にする"
		'
		'_OptIoDir_2
		'
		Me._OptIoDir_2.BackColor = System.Drawing.SystemColors.Control
		Me._OptIoDir_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._OptIoDir_2.Enabled = False
		Me._OptIoDir_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptIoDir.SetIndex(Me._OptIoDir_2, CType(2, Short))
		Me._OptIoDir_2.Location = New System.Drawing.Point(21, 54)
		Me._OptIoDir_2.Name = "_OptIoDir_2"
		Me._OptIoDir_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OptIoDir_2.Size = New System.Drawing.Size(309, 19)
		Me._OptIoDir_2.TabIndex = 24
		Me._OptIoDir_2.TabStop = True
		Me._OptIoDir_2.Text = "ポート0～3を出力信号、ポート4～7を入力信号にする"
		'
		'_OptIoDir_1
		'
		Me._OptIoDir_1.BackColor = System.Drawing.SystemColors.Control
		Me._OptIoDir_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._OptIoDir_1.Enabled = False
		Me._OptIoDir_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptIoDir.SetIndex(Me._OptIoDir_1, CType(1, Short))
		Me._OptIoDir_1.Location = New System.Drawing.Point(21, 36)
		Me._OptIoDir_1.Name = "_OptIoDir_1"
		Me._OptIoDir_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OptIoDir_1.Size = New System.Drawing.Size(183, 19)
		Me._OptIoDir_1.TabIndex = 23
		Me._OptIoDir_1.TabStop = True
		Me._OptIoDir_1.Text = "全点出力信号にする"
		'
		'_OptIoDir_0
		'
		Me._OptIoDir_0.BackColor = System.Drawing.SystemColors.Control
		Me._OptIoDir_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._OptIoDir_0.Enabled = False
		Me._OptIoDir_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptIoDir.SetIndex(Me._OptIoDir_0, CType(0, Short))
		Me._OptIoDir_0.Location = New System.Drawing.Point(21, 18)
		Me._OptIoDir_0.Name = "_OptIoDir_0"
		Me._OptIoDir_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OptIoDir_0.Size = New System.Drawing.Size(183, 19)
		Me._OptIoDir_0.TabIndex = 22
		Me._OptIoDir_0.TabStop = True
		Me._OptIoDir_0.Text = "全点入力信号にする"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._CmbPortNo_nByte_2)
		Me.Frame1.Controls.Add(Me._CmbPortNo_nByte_1)
		Me.Frame1.Controls.Add(Me.Cmd_In_nByte)
		Me.Frame1.Controls.Add(Me._CmbPortNo_nByte_0)
		Me.Frame1.Controls.Add(Me.CmbPortNo_8Byte)
		Me.Frame1.Controls.Add(Me.Cmd_In_8Byte)
		Me.Frame1.Controls.Add(Me.Cmd_In_4Byte)
		Me.Frame1.Controls.Add(Me.CmbPortNo_4Byte)
		Me.Frame1.Controls.Add(Me.CmbPortNo_2Byte)
		Me.Frame1.Controls.Add(Me.Cmd_In_2Byte)
		Me.Frame1.Controls.Add(Me.Cmd_In_1Byte)
		Me.Frame1.Controls.Add(Me.CmbPortNo_1Byte)
		Me.Frame1.Controls.Add(Me.Label21)
		Me.Frame1.Controls.Add(Me.Label17)
		Me.Frame1.Controls.Add(Me._Data_nByte_2)
		Me.Frame1.Controls.Add(Me._Data_nByte_1)
		Me.Frame1.Controls.Add(Me._Data_nByte_0)
		Me.Frame1.Controls.Add(Me.Label20)
		Me.Frame1.Controls.Add(Me.Label14)
		Me.Frame1.Controls.Add(Me.Label13)
		Me.Frame1.Controls.Add(Me.Label12)
		Me.Frame1.Controls.Add(Me.Label10)
		Me.Frame1.Controls.Add(Me._Data_8Byte_1)
		Me.Frame1.Controls.Add(Me._Data_8Byte_0)
		Me.Frame1.Controls.Add(Me.Label8)
		Me.Frame1.Controls.Add(Me.Label9)
		Me.Frame1.Controls.Add(Me.Data_4Byte)
		Me.Frame1.Controls.Add(Me.Data_2Byte)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Data_1Byte)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(14, 204)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(421, 196)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "ポート番号指定の入力値・出力値読み出し"
		'
		'_CmbPortNo_nByte_2
		'
		Me._CmbPortNo_nByte_2.BackColor = System.Drawing.SystemColors.Window
		Me._CmbPortNo_nByte_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbPortNo_nByte_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbPortNo_nByte_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_nByte.SetIndex(Me._CmbPortNo_nByte_2, CType(2, Short))
		Me._CmbPortNo_nByte_2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me._CmbPortNo_nByte_2.Location = New System.Drawing.Point(147, 165)
		Me._CmbPortNo_nByte_2.Name = "_CmbPortNo_nByte_2"
		Me._CmbPortNo_nByte_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbPortNo_nByte_2.Size = New System.Drawing.Size(57, 20)
		Me._CmbPortNo_nByte_2.TabIndex = 39
		'
		'_CmbPortNo_nByte_1
		'
		Me._CmbPortNo_nByte_1.BackColor = System.Drawing.SystemColors.Window
		Me._CmbPortNo_nByte_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbPortNo_nByte_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbPortNo_nByte_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_nByte.SetIndex(Me._CmbPortNo_nByte_1, CType(1, Short))
		Me._CmbPortNo_nByte_1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me._CmbPortNo_nByte_1.Location = New System.Drawing.Point(147, 147)
		Me._CmbPortNo_nByte_1.Name = "_CmbPortNo_nByte_1"
		Me._CmbPortNo_nByte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbPortNo_nByte_1.Size = New System.Drawing.Size(57, 20)
		Me._CmbPortNo_nByte_1.TabIndex = 38
		'
		'Cmd_In_nByte
		'
		Me.Cmd_In_nByte.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_nByte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_nByte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_nByte.Location = New System.Drawing.Point(21, 129)
		Me.Cmd_In_nByte.Name = "Cmd_In_nByte"
		Me.Cmd_In_nByte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_nByte.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_nByte.TabIndex = 35
		Me.Cmd_In_nByte.Text = "複数Byte 読み出し"
		'
		'_CmbPortNo_nByte_0
		'
		Me._CmbPortNo_nByte_0.BackColor = System.Drawing.SystemColors.Window
		Me._CmbPortNo_nByte_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmbPortNo_nByte_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CmbPortNo_nByte_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_nByte.SetIndex(Me._CmbPortNo_nByte_0, CType(0, Short))
		Me._CmbPortNo_nByte_0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me._CmbPortNo_nByte_0.Location = New System.Drawing.Point(147, 129)
		Me._CmbPortNo_nByte_0.Name = "_CmbPortNo_nByte_0"
		Me._CmbPortNo_nByte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmbPortNo_nByte_0.Size = New System.Drawing.Size(57, 20)
		Me._CmbPortNo_nByte_0.TabIndex = 34
		'
		'CmbPortNo_8Byte
		'
		Me.CmbPortNo_8Byte.BackColor = System.Drawing.SystemColors.Window
		Me.CmbPortNo_8Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbPortNo_8Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbPortNo_8Byte.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_8Byte.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me.CmbPortNo_8Byte.Location = New System.Drawing.Point(147, 99)
		Me.CmbPortNo_8Byte.Name = "CmbPortNo_8Byte"
		Me.CmbPortNo_8Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbPortNo_8Byte.Size = New System.Drawing.Size(57, 20)
		Me.CmbPortNo_8Byte.TabIndex = 7
		'
		'Cmd_In_8Byte
		'
		Me.Cmd_In_8Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_8Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_8Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_8Byte.Location = New System.Drawing.Point(21, 99)
		Me.Cmd_In_8Byte.Name = "Cmd_In_8Byte"
		Me.Cmd_In_8Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_8Byte.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_8Byte.TabIndex = 8
		Me.Cmd_In_8Byte.Text = "8 Byte 読み出し"
		'
		'Cmd_In_4Byte
		'
		Me.Cmd_In_4Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_4Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_4Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_4Byte.Location = New System.Drawing.Point(21, 78)
		Me.Cmd_In_4Byte.Name = "Cmd_In_4Byte"
		Me.Cmd_In_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_4Byte.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_4Byte.TabIndex = 6
		Me.Cmd_In_4Byte.Text = "4 Byte 読み出し"
		'
		'CmbPortNo_4Byte
		'
		Me.CmbPortNo_4Byte.BackColor = System.Drawing.SystemColors.Window
		Me.CmbPortNo_4Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbPortNo_4Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbPortNo_4Byte.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_4Byte.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me.CmbPortNo_4Byte.Location = New System.Drawing.Point(147, 78)
		Me.CmbPortNo_4Byte.Name = "CmbPortNo_4Byte"
		Me.CmbPortNo_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbPortNo_4Byte.Size = New System.Drawing.Size(57, 20)
		Me.CmbPortNo_4Byte.TabIndex = 5
		'
		'CmbPortNo_2Byte
		'
		Me.CmbPortNo_2Byte.BackColor = System.Drawing.SystemColors.Window
		Me.CmbPortNo_2Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbPortNo_2Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbPortNo_2Byte.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_2Byte.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me.CmbPortNo_2Byte.Location = New System.Drawing.Point(147, 57)
		Me.CmbPortNo_2Byte.Name = "CmbPortNo_2Byte"
		Me.CmbPortNo_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbPortNo_2Byte.Size = New System.Drawing.Size(57, 20)
		Me.CmbPortNo_2Byte.TabIndex = 3
		'
		'Cmd_In_2Byte
		'
		Me.Cmd_In_2Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_2Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_2Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_2Byte.Location = New System.Drawing.Point(21, 57)
		Me.Cmd_In_2Byte.Name = "Cmd_In_2Byte"
		Me.Cmd_In_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_2Byte.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_2Byte.TabIndex = 4
		Me.Cmd_In_2Byte.Text = "2 Byte 読み出し"
		'
		'Cmd_In_1Byte
		'
		Me.Cmd_In_1Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd_In_1Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd_In_1Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd_In_1Byte.Location = New System.Drawing.Point(21, 36)
		Me.Cmd_In_1Byte.Name = "Cmd_In_1Byte"
		Me.Cmd_In_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cmd_In_1Byte.Size = New System.Drawing.Size(113, 22)
		Me.Cmd_In_1Byte.TabIndex = 2
		Me.Cmd_In_1Byte.Text = "1 Byte 読み出し"
		'
		'CmbPortNo_1Byte
		'
		Me.CmbPortNo_1Byte.BackColor = System.Drawing.SystemColors.Window
		Me.CmbPortNo_1Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmbPortNo_1Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbPortNo_1Byte.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmbPortNo_1Byte.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
		Me.CmbPortNo_1Byte.Location = New System.Drawing.Point(147, 36)
		Me.CmbPortNo_1Byte.Name = "CmbPortNo_1Byte"
		Me.CmbPortNo_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmbPortNo_1Byte.Size = New System.Drawing.Size(57, 20)
		Me.CmbPortNo_1Byte.TabIndex = 1
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(301, 168)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(15, 19)
		Me.Label21.TabIndex = 43
		Me.Label21.Text = "h"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(301, 150)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(15, 19)
		Me.Label17.TabIndex = 42
		Me.Label17.Text = "h"
		'
		'_Data_nByte_2
		'
		Me._Data_nByte_2.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nByte_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nByte_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nByte_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nByte_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nByte.SetIndex(Me._Data_nByte_2, CType(2, Short))
		Me._Data_nByte_2.Location = New System.Drawing.Point(217, 165)
		Me._Data_nByte_2.Name = "_Data_nByte_2"
		Me._Data_nByte_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nByte_2.Size = New System.Drawing.Size(78, 19)
		Me._Data_nByte_2.TabIndex = 41
		Me._Data_nByte_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Data_nByte_1
		'
		Me._Data_nByte_1.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nByte_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nByte_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nByte_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nByte_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nByte.SetIndex(Me._Data_nByte_1, CType(1, Short))
		Me._Data_nByte_1.Location = New System.Drawing.Point(217, 147)
		Me._Data_nByte_1.Name = "_Data_nByte_1"
		Me._Data_nByte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nByte_1.Size = New System.Drawing.Size(78, 19)
		Me._Data_nByte_1.TabIndex = 40
		Me._Data_nByte_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Data_nByte_0
		'
		Me._Data_nByte_0.BackColor = System.Drawing.SystemColors.Control
		Me._Data_nByte_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_nByte_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_nByte_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_nByte_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_nByte.SetIndex(Me._Data_nByte_0, CType(0, Short))
		Me._Data_nByte_0.Location = New System.Drawing.Point(217, 129)
		Me._Data_nByte_0.Name = "_Data_nByte_0"
		Me._Data_nByte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_nByte_0.Size = New System.Drawing.Size(78, 19)
		Me._Data_nByte_0.TabIndex = 37
		Me._Data_nByte_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(301, 132)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(15, 19)
		Me.Label20.TabIndex = 36
		Me.Label20.Text = "h"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(140, 21)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(71, 16)
		Me.Label14.TabIndex = 27
		Me.Label14.Text = "ポート番号"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(308, 21)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(99, 11)
		Me.Label13.TabIndex = 20
		Me.Label13.Text = "読み出しデータ２"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(210, 21)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(99, 11)
		Me.Label12.TabIndex = 19
		Me.Label12.Text = "読み出しデータ１"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(399, 102)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(15, 19)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "h"
		'
		'_Data_8Byte_1
		'
		Me._Data_8Byte_1.BackColor = System.Drawing.SystemColors.Control
		Me._Data_8Byte_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_8Byte_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_8Byte_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_8Byte_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_8Byte.SetIndex(Me._Data_8Byte_1, CType(1, Short))
		Me._Data_8Byte_1.Location = New System.Drawing.Point(315, 99)
		Me._Data_8Byte_1.Name = "_Data_8Byte_1"
		Me._Data_8Byte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_8Byte_1.Size = New System.Drawing.Size(78, 19)
		Me._Data_8Byte_1.TabIndex = 17
		Me._Data_8Byte_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Data_8Byte_0
		'
		Me._Data_8Byte_0.BackColor = System.Drawing.SystemColors.Control
		Me._Data_8Byte_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Data_8Byte_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Data_8Byte_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Data_8Byte_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_8Byte.SetIndex(Me._Data_8Byte_0, CType(0, Short))
		Me._Data_8Byte_0.Location = New System.Drawing.Point(217, 99)
		Me._Data_8Byte_0.Name = "_Data_8Byte_0"
		Me._Data_8Byte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Data_8Byte_0.Size = New System.Drawing.Size(78, 19)
		Me._Data_8Byte_0.TabIndex = 16
		Me._Data_8Byte_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(301, 102)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(15, 19)
		Me.Label8.TabIndex = 15
		Me.Label8.Text = "h"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(301, 81)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(15, 19)
		Me.Label9.TabIndex = 14
		Me.Label9.Text = "h"
		'
		'Data_4Byte
		'
		Me.Data_4Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Data_4Byte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Data_4Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Data_4Byte.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Data_4Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_4Byte.Location = New System.Drawing.Point(217, 78)
		Me.Data_4Byte.Name = "Data_4Byte"
		Me.Data_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Data_4Byte.Size = New System.Drawing.Size(78, 19)
		Me.Data_4Byte.TabIndex = 13
		Me.Data_4Byte.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Data_2Byte
		'
		Me.Data_2Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Data_2Byte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Data_2Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Data_2Byte.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Data_2Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_2Byte.Location = New System.Drawing.Point(217, 57)
		Me.Data_2Byte.Name = "Data_2Byte"
		Me.Data_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Data_2Byte.Size = New System.Drawing.Size(78, 19)
		Me.Data_2Byte.TabIndex = 12
		Me.Data_2Byte.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(301, 60)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(15, 19)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "h"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(301, 39)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(15, 19)
		Me.Label5.TabIndex = 10
		Me.Label5.Text = "h"
		'
		'Data_1Byte
		'
		Me.Data_1Byte.BackColor = System.Drawing.SystemColors.Control
		Me.Data_1Byte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Data_1Byte.Cursor = System.Windows.Forms.Cursors.Default
		Me.Data_1Byte.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Data_1Byte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Data_1Byte.Location = New System.Drawing.Point(217, 36)
		Me.Data_1Byte.Name = "Data_1Byte"
		Me.Data_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Data_1Byte.Size = New System.Drawing.Size(78, 19)
		Me.Data_1Byte.TabIndex = 9
		Me.Data_1Byte.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me.Label2.TabIndex = 57
		Me.Label2.Text = "スイッチ番号"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me.Label1.TabIndex = 56
		Me.Label1.Text = "ボード名"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LblOpenStatus
		'
		Me.LblOpenStatus.BackColor = System.Drawing.SystemColors.Control
		Me.LblOpenStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblOpenStatus.ForeColor = System.Drawing.Color.Red
		Me.LblOpenStatus.Location = New System.Drawing.Point(28, 51)
		Me.LblOpenStatus.Name = "LblOpenStatus"
		Me.LblOpenStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblOpenStatus.Size = New System.Drawing.Size(302, 19)
		Me.LblOpenStatus.TabIndex = 55
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(449, 555)
		Me.Controls.Add(Me.CmdClose)
		Me.Controls.Add(Me.CmbSwNo)
		Me.Controls.Add(Me.CmdOpen)
		Me.Controls.Add(Me.CmBdName)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.LblOpenStatus)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "入力値・出力値読み出しサンプル"
		Me.Frame4.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.CmbPortNo_nByte, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CmbSigNo_nBit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Data_8Byte, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Data_nBit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Data_nByte, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OptIoDir, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class

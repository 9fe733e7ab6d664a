Option Strict Off
Option Explicit On
Partial Class Form1
#Region "Windows フォーム デザイナによって生成されたコード "
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'VB6 の場合、ユーザー コードが起動フォームを読み込む方法と関連する
                    'この呼び出しをコメントアウトしても上手くいかないかもしれません。
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents Cmd_Out_All0 As System.Windows.Forms.Button
    Public WithEvents CmdClose As System.Windows.Forms.Button
    Public WithEvents CmbSwNo As System.Windows.Forms.ComboBox
    Public WithEvents CmdOpen As System.Windows.Forms.Button
    Public WithEvents CmBdName As System.Windows.Forms.ComboBox
    Public WithEvents _Data_nBit_2 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_nBit_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_nBit_0 As System.Windows.Forms.ComboBox
    Public WithEvents Data_1Bit As System.Windows.Forms.ComboBox
    Public WithEvents _CmbSigNo_nBit_2 As System.Windows.Forms.ComboBox
    Public WithEvents _CmbSigNo_nBit_1 As System.Windows.Forms.ComboBox
    Public WithEvents Cmd_Out_nBit As System.Windows.Forms.Button
    Public WithEvents _CmbSigNo_nBit_0 As System.Windows.Forms.ComboBox
    Public WithEvents CmbSigNo_1Bit As System.Windows.Forms.ComboBox
    Public WithEvents Cmd_Out_1Bit As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _OptIoDir_4 As System.Windows.Forms.RadioButton
    Public WithEvents _OptIoDir_3 As System.Windows.Forms.RadioButton
    Public WithEvents _OptIoDir_2 As System.Windows.Forms.RadioButton
    Public WithEvents _OptIoDir_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptIoDir_0 As System.Windows.Forms.RadioButton
    Public WithEvents LblIoDirNote As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _Data_nByte_2 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_nByte_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_nByte_0 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_8Byte_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Data_8Byte_0 As System.Windows.Forms.ComboBox
    Public WithEvents Data_4Byte As System.Windows.Forms.ComboBox
    Public WithEvents Data_2Byte As System.Windows.Forms.ComboBox
    Public WithEvents Data_1Byte As System.Windows.Forms.ComboBox
    Public WithEvents _CmbPortNo_nByte_2 As System.Windows.Forms.ComboBox
    Public WithEvents _CmbPortNo_nByte_1 As System.Windows.Forms.ComboBox
    Public WithEvents Cmd_Out_nByte As System.Windows.Forms.Button
    Public WithEvents _CmbPortNo_nByte_0 As System.Windows.Forms.ComboBox
    Public WithEvents CmbPortNo_8Byte As System.Windows.Forms.ComboBox
    Public WithEvents Cmd_Out_8Byte As System.Windows.Forms.Button
    Public WithEvents Cmd_Out_4Byte As System.Windows.Forms.Button
    Public WithEvents CmbPortNo_4Byte As System.Windows.Forms.ComboBox
    Public WithEvents CmbPortNo_2Byte As System.Windows.Forms.ComboBox
    Public WithEvents Cmd_Out_2Byte As System.Windows.Forms.Button
    Public WithEvents Cmd_Out_1Byte As System.Windows.Forms.Button
    Public WithEvents CmbPortNo_1Byte As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LblOpenStatus As System.Windows.Forms.Label
    Public WithEvents CmbPortNo_nByte As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents CmbSigNo_nBit As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Data_8Byte As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Data_nBit As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Data_nByte As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents OptIoDir As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.Cmd_Out_All0 = New System.Windows.Forms.Button()
        Me.CmdClose = New System.Windows.Forms.Button()
        Me.CmbSwNo = New System.Windows.Forms.ComboBox()
        Me.CmdOpen = New System.Windows.Forms.Button()
        Me.CmBdName = New System.Windows.Forms.ComboBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me._Data_nBit_2 = New System.Windows.Forms.ComboBox()
        Me._Data_nBit_1 = New System.Windows.Forms.ComboBox()
        Me._Data_nBit_0 = New System.Windows.Forms.ComboBox()
        Me.Data_1Bit = New System.Windows.Forms.ComboBox()
        Me._CmbSigNo_nBit_2 = New System.Windows.Forms.ComboBox()
        Me._CmbSigNo_nBit_1 = New System.Windows.Forms.ComboBox()
        Me.Cmd_Out_nBit = New System.Windows.Forms.Button()
        Me._CmbSigNo_nBit_0 = New System.Windows.Forms.ComboBox()
        Me.CmbSigNo_1Bit = New System.Windows.Forms.ComboBox()
        Me.Cmd_Out_1Bit = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._OptIoDir_4 = New System.Windows.Forms.RadioButton()
        Me._OptIoDir_3 = New System.Windows.Forms.RadioButton()
        Me._OptIoDir_2 = New System.Windows.Forms.RadioButton()
        Me._OptIoDir_1 = New System.Windows.Forms.RadioButton()
        Me._OptIoDir_0 = New System.Windows.Forms.RadioButton()
        Me.LblIoDirNote = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Data_nByte_2 = New System.Windows.Forms.ComboBox()
        Me._Data_nByte_1 = New System.Windows.Forms.ComboBox()
        Me._Data_nByte_0 = New System.Windows.Forms.ComboBox()
        Me._Data_8Byte_1 = New System.Windows.Forms.ComboBox()
        Me._Data_8Byte_0 = New System.Windows.Forms.ComboBox()
        Me.Data_4Byte = New System.Windows.Forms.ComboBox()
        Me.Data_2Byte = New System.Windows.Forms.ComboBox()
        Me.Data_1Byte = New System.Windows.Forms.ComboBox()
        Me._CmbPortNo_nByte_2 = New System.Windows.Forms.ComboBox()
        Me._CmbPortNo_nByte_1 = New System.Windows.Forms.ComboBox()
        Me.Cmd_Out_nByte = New System.Windows.Forms.Button()
        Me._CmbPortNo_nByte_0 = New System.Windows.Forms.ComboBox()
        Me.CmbPortNo_8Byte = New System.Windows.Forms.ComboBox()
        Me.Cmd_Out_8Byte = New System.Windows.Forms.Button()
        Me.Cmd_Out_4Byte = New System.Windows.Forms.Button()
        Me.CmbPortNo_4Byte = New System.Windows.Forms.ComboBox()
        Me.CmbPortNo_2Byte = New System.Windows.Forms.ComboBox()
        Me.Cmd_Out_2Byte = New System.Windows.Forms.Button()
        Me.Cmd_Out_1Byte = New System.Windows.Forms.Button()
        Me.CmbPortNo_1Byte = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblOpenStatus = New System.Windows.Forms.Label()
        Me.CmbPortNo_nByte = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
        Me.CmbSigNo_nBit = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
        Me.Data_8Byte = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
        Me.Data_nBit = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
        Me.Data_nByte = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
        Me.OptIoDir = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
        CType(Me.CmbPortNo_nByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSigNo_nBit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_8Byte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_nBit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_nByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptIoDir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Text = "出力サンプル"
        Me.ClientSize = New System.Drawing.Size(463, 601)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Form1"
        Me.Cmd_Out_All0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_All0.Text = "全出力信号の出力値を０にする"
        Me.Cmd_Out_All0.Size = New System.Drawing.Size(176, 22)
        Me.Cmd_Out_All0.Location = New System.Drawing.Point(273, 570)
        Me.Cmd_Out_All0.TabIndex = 59
        Me.Cmd_Out_All0.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_All0.CausesValidation = True
        Me.Cmd_Out_All0.Enabled = True
        Me.Cmd_Out_All0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_All0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_All0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_All0.TabStop = True
        Me.Cmd_Out_All0.Name = "Cmd_Out_All0"
        Me.CmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CmdClose.Text = "Close"
        Me.CmdClose.Size = New System.Drawing.Size(57, 19)
        Me.CmdClose.Location = New System.Drawing.Point(280, 24)
        Me.CmdClose.TabIndex = 42
        Me.CmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.CmdClose.CausesValidation = True
        Me.CmdClose.Enabled = True
        Me.CmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdClose.TabStop = True
        Me.CmdClose.Name = "CmdClose"
        Me.CmbSwNo.Size = New System.Drawing.Size(78, 20)
        Me.CmbSwNo.Location = New System.Drawing.Point(119, 24)
        Me.CmbSwNo.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.CmbSwNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSwNo.TabIndex = 41
        Me.CmbSwNo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSwNo.CausesValidation = True
        Me.CmbSwNo.Enabled = True
        Me.CmbSwNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSwNo.IntegralHeight = True
        Me.CmbSwNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSwNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSwNo.Sorted = False
        Me.CmbSwNo.TabStop = True
        Me.CmbSwNo.Visible = True
        Me.CmbSwNo.Name = "CmbSwNo"
        Me.CmdOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CmdOpen.Text = "Open"
        Me.CmdOpen.Size = New System.Drawing.Size(57, 19)
        Me.CmdOpen.Location = New System.Drawing.Point(217, 24)
        Me.CmdOpen.TabIndex = 40
        Me.CmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOpen.CausesValidation = True
        Me.CmdOpen.Enabled = True
        Me.CmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOpen.TabStop = True
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmBdName.Size = New System.Drawing.Size(78, 20)
        Me.CmBdName.Location = New System.Drawing.Point(28, 24)
        Me.CmBdName.Items.AddRange(New Object(){"PD5106P", "PD5206P", "PD5306P"})
        Me.CmBdName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBdName.TabIndex = 39
        Me.CmBdName.BackColor = System.Drawing.SystemColors.Window
        Me.CmBdName.CausesValidation = True
        Me.CmBdName.Enabled = True
        Me.CmBdName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmBdName.IntegralHeight = True
        Me.CmBdName.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmBdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmBdName.Sorted = False
        Me.CmBdName.TabStop = True
        Me.CmBdName.Visible = True
        Me.CmBdName.Name = "CmBdName"
        Me.Frame4.Text = "信号番号指定の出力"
        Me.Frame4.Size = New System.Drawing.Size(435, 133)
        Me.Frame4.Location = New System.Drawing.Point(14, 429)
        Me.Frame4.TabIndex = 23
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Enabled = True
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Visible = True
        Me.Frame4.Name = "Frame4"
        Me._Data_nBit_2.Size = New System.Drawing.Size(85, 20)
        Me._Data_nBit_2.Location = New System.Drawing.Point(217, 102)
        Me._Data_nBit_2.Items.AddRange(New Object(){"0", "1"})
        Me._Data_nBit_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Data_nBit_2.TabIndex = 58
        Me._Data_nBit_2.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nBit_2.CausesValidation = True
        Me._Data_nBit_2.Enabled = True
        Me._Data_nBit_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nBit_2.IntegralHeight = True
        Me._Data_nBit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nBit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nBit_2.Sorted = False
        Me._Data_nBit_2.TabStop = True
        Me._Data_nBit_2.Visible = True
        Me._Data_nBit_2.Name = "_Data_nBit_2"
        Me._Data_nBit_1.Size = New System.Drawing.Size(85, 20)
        Me._Data_nBit_1.Location = New System.Drawing.Point(217, 84)
        Me._Data_nBit_1.Items.AddRange(New Object(){"0", "1"})
        Me._Data_nBit_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Data_nBit_1.TabIndex = 57
        Me._Data_nBit_1.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nBit_1.CausesValidation = True
        Me._Data_nBit_1.Enabled = True
        Me._Data_nBit_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nBit_1.IntegralHeight = True
        Me._Data_nBit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nBit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nBit_1.Sorted = False
        Me._Data_nBit_1.TabStop = True
        Me._Data_nBit_1.Visible = True
        Me._Data_nBit_1.Name = "_Data_nBit_1"
        Me._Data_nBit_0.Size = New System.Drawing.Size(85, 20)
        Me._Data_nBit_0.Location = New System.Drawing.Point(217, 66)
        Me._Data_nBit_0.Items.AddRange(New Object(){"0", "1"})
        Me._Data_nBit_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Data_nBit_0.TabIndex = 56
        Me._Data_nBit_0.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nBit_0.CausesValidation = True
        Me._Data_nBit_0.Enabled = True
        Me._Data_nBit_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nBit_0.IntegralHeight = True
        Me._Data_nBit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nBit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nBit_0.Sorted = False
        Me._Data_nBit_0.TabStop = True
        Me._Data_nBit_0.Visible = True
        Me._Data_nBit_0.Name = "_Data_nBit_0"
        Me.Data_1Bit.Size = New System.Drawing.Size(85, 20)
        Me.Data_1Bit.Location = New System.Drawing.Point(217, 36)
        Me.Data_1Bit.Items.AddRange(New Object(){"0", "1"})
        Me.Data_1Bit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Data_1Bit.TabIndex = 55
        Me.Data_1Bit.BackColor = System.Drawing.SystemColors.Window
        Me.Data_1Bit.CausesValidation = True
        Me.Data_1Bit.Enabled = True
        Me.Data_1Bit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Data_1Bit.IntegralHeight = True
        Me.Data_1Bit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Data_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Data_1Bit.Sorted = False
        Me.Data_1Bit.TabStop = True
        Me.Data_1Bit.Visible = True
        Me.Data_1Bit.Name = "Data_1Bit"
        Me._CmbSigNo_nBit_2.Size = New System.Drawing.Size(57, 20)
        Me._CmbSigNo_nBit_2.Location = New System.Drawing.Point(147, 102)
        Me._CmbSigNo_nBit_2.Items.AddRange(New Object(){"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
        Me._CmbSigNo_nBit_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbSigNo_nBit_2.TabIndex = 38
        Me._CmbSigNo_nBit_2.BackColor = System.Drawing.SystemColors.Window
        Me._CmbSigNo_nBit_2.CausesValidation = True
        Me._CmbSigNo_nBit_2.Enabled = True
        Me._CmbSigNo_nBit_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbSigNo_nBit_2.IntegralHeight = True
        Me._CmbSigNo_nBit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbSigNo_nBit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbSigNo_nBit_2.Sorted = False
        Me._CmbSigNo_nBit_2.TabStop = True
        Me._CmbSigNo_nBit_2.Visible = True
        Me._CmbSigNo_nBit_2.Name = "_CmbSigNo_nBit_2"
        Me._CmbSigNo_nBit_1.Size = New System.Drawing.Size(57, 20)
        Me._CmbSigNo_nBit_1.Location = New System.Drawing.Point(147, 84)
        Me._CmbSigNo_nBit_1.Items.AddRange(New Object(){"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
        Me._CmbSigNo_nBit_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbSigNo_nBit_1.TabIndex = 37
        Me._CmbSigNo_nBit_1.BackColor = System.Drawing.SystemColors.Window
        Me._CmbSigNo_nBit_1.CausesValidation = True
        Me._CmbSigNo_nBit_1.Enabled = True
        Me._CmbSigNo_nBit_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbSigNo_nBit_1.IntegralHeight = True
        Me._CmbSigNo_nBit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbSigNo_nBit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbSigNo_nBit_1.Sorted = False
        Me._CmbSigNo_nBit_1.TabStop = True
        Me._CmbSigNo_nBit_1.Visible = True
        Me._CmbSigNo_nBit_1.Name = "_CmbSigNo_nBit_1"
        Me.Cmd_Out_nBit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_nBit.Text = "複数Bit 出力"
        Me.Cmd_Out_nBit.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_nBit.Location = New System.Drawing.Point(28, 66)
        Me.Cmd_Out_nBit.TabIndex = 36
        Me.Cmd_Out_nBit.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_nBit.CausesValidation = True
        Me.Cmd_Out_nBit.Enabled = True
        Me.Cmd_Out_nBit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_nBit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_nBit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_nBit.TabStop = True
        Me.Cmd_Out_nBit.Name = "Cmd_Out_nBit"
        Me._CmbSigNo_nBit_0.Size = New System.Drawing.Size(57, 20)
        Me._CmbSigNo_nBit_0.Location = New System.Drawing.Point(147, 66)
        Me._CmbSigNo_nBit_0.Items.AddRange(New Object(){"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
        Me._CmbSigNo_nBit_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbSigNo_nBit_0.TabIndex = 35
        Me._CmbSigNo_nBit_0.BackColor = System.Drawing.SystemColors.Window
        Me._CmbSigNo_nBit_0.CausesValidation = True
        Me._CmbSigNo_nBit_0.Enabled = True
        Me._CmbSigNo_nBit_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbSigNo_nBit_0.IntegralHeight = True
        Me._CmbSigNo_nBit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbSigNo_nBit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbSigNo_nBit_0.Sorted = False
        Me._CmbSigNo_nBit_0.TabStop = True
        Me._CmbSigNo_nBit_0.Visible = True
        Me._CmbSigNo_nBit_0.Name = "_CmbSigNo_nBit_0"
        Me.CmbSigNo_1Bit.Size = New System.Drawing.Size(57, 20)
        Me.CmbSigNo_1Bit.Location = New System.Drawing.Point(147, 36)
        Me.CmbSigNo_1Bit.Items.AddRange(New Object(){"SN00", "SN01", "SN02", "SN03", "SN04", "SN05", "SN06", "SN07", "SN10", "SN11", "SN12", "SN13", "SN14", "SN15", "SN16", "SN17", "SN20", "SN21", "SN22", "SN23", "SN24", "SN25", "SN26", "SN27", "SN30", "SN31", "SN32", "SN33", "SN34", "SN35", "SN36", "SN37", "SN40", "SN41", "SN42", "SN43", "SN44", "SN45", "SN46", "SN47", "SN50", "SN51", "SN52", "SN53", "SN54", "SN55", "SN56", "SN57", "SN60", "SN61", "SN62", "SN63", "SN64", "SN65", "SN66", "SN67", "SN70", "SN71", "SN72", "SN73", "SN74", "SN75", "SN76", "SN77"})
        Me.CmbSigNo_1Bit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSigNo_1Bit.TabIndex = 25
        Me.CmbSigNo_1Bit.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSigNo_1Bit.CausesValidation = True
        Me.CmbSigNo_1Bit.Enabled = True
        Me.CmbSigNo_1Bit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSigNo_1Bit.IntegralHeight = True
        Me.CmbSigNo_1Bit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSigNo_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSigNo_1Bit.Sorted = False
        Me.CmbSigNo_1Bit.TabStop = True
        Me.CmbSigNo_1Bit.Visible = True
        Me.CmbSigNo_1Bit.Name = "CmbSigNo_1Bit"
        Me.Cmd_Out_1Bit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_1Bit.Text = "1 Bit 出力"
        Me.Cmd_Out_1Bit.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_1Bit.Location = New System.Drawing.Point(28, 36)
        Me.Cmd_Out_1Bit.TabIndex = 24
        Me.Cmd_Out_1Bit.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_1Bit.CausesValidation = True
        Me.Cmd_Out_1Bit.Enabled = True
        Me.Cmd_Out_1Bit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_1Bit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_1Bit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_1Bit.TabStop = True
        Me.Cmd_Out_1Bit.Name = "Cmd_Out_1Bit"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label16.Text = "出力値"
        Me.Label16.Size = New System.Drawing.Size(99, 16)
        Me.Label16.Location = New System.Drawing.Point(210, 21)
        Me.Label16.TabIndex = 27
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Enabled = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.UseMnemonic = True
        Me.Label16.Visible = True
        Me.Label16.AutoSize = False
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label16.Name = "Label16"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Text = "信号名"
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.Location = New System.Drawing.Point(147, 21)
        Me.Label15.TabIndex = 26
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Enabled = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.UseMnemonic = True
        Me.Label15.Visible = True
        Me.Label15.AutoSize = False
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label15.Name = "Label15"
        Me.Frame3.Text = "入力／出力の指定 （PD5306Pのみ）"
        Me.Frame3.Size = New System.Drawing.Size(435, 118)
        Me.Frame3.Location = New System.Drawing.Point(14, 75)
        Me.Frame3.TabIndex = 16
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Enabled = True
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Visible = True
        Me.Frame3.Name = "Frame3"
        Me._OptIoDir_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_4.Text = "全ポートのSNx7信号を出力信号、その他の信号を入力信号にする"
        Me._OptIoDir_4.Enabled = False
        Me._OptIoDir_4.Size = New System.Drawing.Size(358, 19)
        Me._OptIoDir_4.Location = New System.Drawing.Point(21, 90)
        Me._OptIoDir_4.TabIndex = 21
        Me._OptIoDir_4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_4.BackColor = System.Drawing.SystemColors.Control
        Me._OptIoDir_4.CausesValidation = True
        Me._OptIoDir_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptIoDir_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptIoDir_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptIoDir_4.Appearance = System.Windows.Forms.Appearance.Normal
        Me._OptIoDir_4.TabStop = True
        Me._OptIoDir_4.Checked = False
        Me._OptIoDir_4.Visible = True
        Me._OptIoDir_4.Name = "_OptIoDir_4"
        Me._OptIoDir_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_3.Text = "ポート0,2,4,6を入力信号、ポート1,3,5,7を出力信号にする"
        Me._OptIoDir_3.Enabled = False
        Me._OptIoDir_3.Size = New System.Drawing.Size(309, 19)
        Me._OptIoDir_3.Location = New System.Drawing.Point(21, 72)
        Me._OptIoDir_3.TabIndex = 20
        Me._OptIoDir_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_3.BackColor = System.Drawing.SystemColors.Control
        Me._OptIoDir_3.CausesValidation = True
        Me._OptIoDir_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptIoDir_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptIoDir_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptIoDir_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._OptIoDir_3.TabStop = True
        Me._OptIoDir_3.Checked = False
        Me._OptIoDir_3.Visible = True
        Me._OptIoDir_3.Name = "_OptIoDir_3"
        Me._OptIoDir_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_2.Text = "ポート0～3を出力信号、ポート4～7を入力信号にする"
        Me._OptIoDir_2.Enabled = False
        Me._OptIoDir_2.Size = New System.Drawing.Size(309, 19)
        Me._OptIoDir_2.Location = New System.Drawing.Point(21, 54)
        Me._OptIoDir_2.TabIndex = 19
        Me._OptIoDir_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_2.BackColor = System.Drawing.SystemColors.Control
        Me._OptIoDir_2.CausesValidation = True
        Me._OptIoDir_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptIoDir_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptIoDir_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptIoDir_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._OptIoDir_2.TabStop = True
        Me._OptIoDir_2.Checked = False
        Me._OptIoDir_2.Visible = True
        Me._OptIoDir_2.Name = "_OptIoDir_2"
        Me._OptIoDir_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_1.Text = "全点出力信号にする"
        Me._OptIoDir_1.Enabled = False
        Me._OptIoDir_1.Size = New System.Drawing.Size(127, 19)
        Me._OptIoDir_1.Location = New System.Drawing.Point(21, 36)
        Me._OptIoDir_1.TabIndex = 18
        Me._OptIoDir_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptIoDir_1.CausesValidation = True
        Me._OptIoDir_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptIoDir_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptIoDir_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptIoDir_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._OptIoDir_1.TabStop = True
        Me._OptIoDir_1.Checked = False
        Me._OptIoDir_1.Visible = True
        Me._OptIoDir_1.Name = "_OptIoDir_1"
        Me._OptIoDir_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_0.Text = "全点入力信号にする"
        Me._OptIoDir_0.Enabled = False
        Me._OptIoDir_0.Size = New System.Drawing.Size(127, 19)
        Me._OptIoDir_0.Location = New System.Drawing.Point(21, 18)
        Me._OptIoDir_0.TabIndex = 17
        Me._OptIoDir_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._OptIoDir_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptIoDir_0.CausesValidation = True
        Me._OptIoDir_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptIoDir_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptIoDir_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptIoDir_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._OptIoDir_0.TabStop = True
        Me._OptIoDir_0.Checked = False
        Me._OptIoDir_0.Visible = True
        Me._OptIoDir_0.Name = "_OptIoDir_0"
        Me.LblIoDirNote.Text = "注意：変更前に出力値をすべて０にしています。"
        Me.LblIoDirNote.Enabled = False
        Me.LblIoDirNote.Size = New System.Drawing.Size(239, 19)
        Me.LblIoDirNote.Location = New System.Drawing.Point(189, 12)
        Me.LblIoDirNote.TabIndex = 51
        Me.LblIoDirNote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblIoDirNote.BackColor = System.Drawing.SystemColors.Control
        Me.LblIoDirNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIoDirNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblIoDirNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblIoDirNote.UseMnemonic = True
        Me.LblIoDirNote.Visible = True
        Me.LblIoDirNote.AutoSize = False
        Me.LblIoDirNote.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LblIoDirNote.Name = "LblIoDirNote"
        Me.Frame1.Text = "ポート番号指定の出力"
        Me.Frame1.Size = New System.Drawing.Size(435, 214)
        Me.Frame1.Location = New System.Drawing.Point(14, 204)
        Me.Frame1.TabIndex = 0
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        Me._Data_nByte_2.Size = New System.Drawing.Size(85, 20)
        Me._Data_nByte_2.Location = New System.Drawing.Point(217, 165)
        Me._Data_nByte_2.Items.AddRange(New Object(){"05", "A0", "FF", "00"})
        Me._Data_nByte_2.TabIndex = 54
        Me._Data_nByte_2.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nByte_2.CausesValidation = True
        Me._Data_nByte_2.Enabled = True
        Me._Data_nByte_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nByte_2.IntegralHeight = True
        Me._Data_nByte_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nByte_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nByte_2.Sorted = False
        Me._Data_nByte_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._Data_nByte_2.TabStop = True
        Me._Data_nByte_2.Visible = True
        Me._Data_nByte_2.Name = "_Data_nByte_2"
        Me._Data_nByte_1.Size = New System.Drawing.Size(85, 20)
        Me._Data_nByte_1.Location = New System.Drawing.Point(217, 147)
        Me._Data_nByte_1.Items.AddRange(New Object(){"05", "A0", "FF", "00"})
        Me._Data_nByte_1.TabIndex = 53
        Me._Data_nByte_1.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nByte_1.CausesValidation = True
        Me._Data_nByte_1.Enabled = True
        Me._Data_nByte_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nByte_1.IntegralHeight = True
        Me._Data_nByte_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nByte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nByte_1.Sorted = False
        Me._Data_nByte_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._Data_nByte_1.TabStop = True
        Me._Data_nByte_1.Visible = True
        Me._Data_nByte_1.Name = "_Data_nByte_1"
        Me._Data_nByte_0.Size = New System.Drawing.Size(85, 20)
        Me._Data_nByte_0.Location = New System.Drawing.Point(217, 129)
        Me._Data_nByte_0.Items.AddRange(New Object(){"05", "A0", "FF", "00"})
        Me._Data_nByte_0.TabIndex = 52
        Me._Data_nByte_0.BackColor = System.Drawing.SystemColors.Window
        Me._Data_nByte_0.CausesValidation = True
        Me._Data_nByte_0.Enabled = True
        Me._Data_nByte_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_nByte_0.IntegralHeight = True
        Me._Data_nByte_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_nByte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_nByte_0.Sorted = False
        Me._Data_nByte_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._Data_nByte_0.TabStop = True
        Me._Data_nByte_0.Visible = True
        Me._Data_nByte_0.Name = "_Data_nByte_0"
        Me._Data_8Byte_1.Size = New System.Drawing.Size(85, 20)
        Me._Data_8Byte_1.Location = New System.Drawing.Point(322, 99)
        Me._Data_8Byte_1.Items.AddRange(New Object(){"00005555", "AAAA0000", "000000FF", "FF000000", "FFFFFFFF", "00000000"})
        Me._Data_8Byte_1.TabIndex = 50
        Me._Data_8Byte_1.BackColor = System.Drawing.SystemColors.Window
        Me._Data_8Byte_1.CausesValidation = True
        Me._Data_8Byte_1.Enabled = True
        Me._Data_8Byte_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_8Byte_1.IntegralHeight = True
        Me._Data_8Byte_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_8Byte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_8Byte_1.Sorted = False
        Me._Data_8Byte_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._Data_8Byte_1.TabStop = True
        Me._Data_8Byte_1.Visible = True
        Me._Data_8Byte_1.Name = "_Data_8Byte_1"
        Me._Data_8Byte_0.Size = New System.Drawing.Size(85, 20)
        Me._Data_8Byte_0.Location = New System.Drawing.Point(217, 99)
        Me._Data_8Byte_0.Items.AddRange(New Object(){"00005555", "AAAA0000", "000000FF", "FF000000", "FFFFFFFF", "00000000"})
        Me._Data_8Byte_0.TabIndex = 49
        Me._Data_8Byte_0.BackColor = System.Drawing.SystemColors.Window
        Me._Data_8Byte_0.CausesValidation = True
        Me._Data_8Byte_0.Enabled = True
        Me._Data_8Byte_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Data_8Byte_0.IntegralHeight = True
        Me._Data_8Byte_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Data_8Byte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Data_8Byte_0.Sorted = False
        Me._Data_8Byte_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._Data_8Byte_0.TabStop = True
        Me._Data_8Byte_0.Visible = True
        Me._Data_8Byte_0.Name = "_Data_8Byte_0"
        Me.Data_4Byte.Size = New System.Drawing.Size(85, 20)
        Me.Data_4Byte.Location = New System.Drawing.Point(217, 78)
        Me.Data_4Byte.Items.AddRange(New Object(){"00005555", "AAAA0000", "000000FF", "FF000000", "FFFFFFFF", "00000000"})
        Me.Data_4Byte.TabIndex = 48
        Me.Data_4Byte.BackColor = System.Drawing.SystemColors.Window
        Me.Data_4Byte.CausesValidation = True
        Me.Data_4Byte.Enabled = True
        Me.Data_4Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Data_4Byte.IntegralHeight = True
        Me.Data_4Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Data_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Data_4Byte.Sorted = False
        Me.Data_4Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Data_4Byte.TabStop = True
        Me.Data_4Byte.Visible = True
        Me.Data_4Byte.Name = "Data_4Byte"
        Me.Data_2Byte.Size = New System.Drawing.Size(85, 20)
        Me.Data_2Byte.Location = New System.Drawing.Point(217, 57)
        Me.Data_2Byte.Items.AddRange(New Object(){"0055", "AA00", "00FF", "FF00", "FFFF", "0000"})
        Me.Data_2Byte.TabIndex = 47
        Me.Data_2Byte.BackColor = System.Drawing.SystemColors.Window
        Me.Data_2Byte.CausesValidation = True
        Me.Data_2Byte.Enabled = True
        Me.Data_2Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Data_2Byte.IntegralHeight = True
        Me.Data_2Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Data_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Data_2Byte.Sorted = False
        Me.Data_2Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Data_2Byte.TabStop = True
        Me.Data_2Byte.Visible = True
        Me.Data_2Byte.Name = "Data_2Byte"
        Me.Data_1Byte.Size = New System.Drawing.Size(85, 20)
        Me.Data_1Byte.Location = New System.Drawing.Point(217, 36)
        Me.Data_1Byte.Items.AddRange(New Object(){"05", "A0", "FF", "00"})
        Me.Data_1Byte.TabIndex = 46
        Me.Data_1Byte.BackColor = System.Drawing.SystemColors.Window
        Me.Data_1Byte.CausesValidation = True
        Me.Data_1Byte.Enabled = True
        Me.Data_1Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Data_1Byte.IntegralHeight = True
        Me.Data_1Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Data_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Data_1Byte.Sorted = False
        Me.Data_1Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Data_1Byte.TabStop = True
        Me.Data_1Byte.Visible = True
        Me.Data_1Byte.Name = "Data_1Byte"
        Me._CmbPortNo_nByte_2.Size = New System.Drawing.Size(57, 20)
        Me._CmbPortNo_nByte_2.Location = New System.Drawing.Point(147, 165)
        Me._CmbPortNo_nByte_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me._CmbPortNo_nByte_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbPortNo_nByte_2.TabIndex = 32
        Me._CmbPortNo_nByte_2.BackColor = System.Drawing.SystemColors.Window
        Me._CmbPortNo_nByte_2.CausesValidation = True
        Me._CmbPortNo_nByte_2.Enabled = True
        Me._CmbPortNo_nByte_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbPortNo_nByte_2.IntegralHeight = True
        Me._CmbPortNo_nByte_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbPortNo_nByte_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbPortNo_nByte_2.Sorted = False
        Me._CmbPortNo_nByte_2.TabStop = True
        Me._CmbPortNo_nByte_2.Visible = True
        Me._CmbPortNo_nByte_2.Name = "_CmbPortNo_nByte_2"
        Me._CmbPortNo_nByte_1.Size = New System.Drawing.Size(57, 20)
        Me._CmbPortNo_nByte_1.Location = New System.Drawing.Point(147, 147)
        Me._CmbPortNo_nByte_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me._CmbPortNo_nByte_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbPortNo_nByte_1.TabIndex = 31
        Me._CmbPortNo_nByte_1.BackColor = System.Drawing.SystemColors.Window
        Me._CmbPortNo_nByte_1.CausesValidation = True
        Me._CmbPortNo_nByte_1.Enabled = True
        Me._CmbPortNo_nByte_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbPortNo_nByte_1.IntegralHeight = True
        Me._CmbPortNo_nByte_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbPortNo_nByte_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbPortNo_nByte_1.Sorted = False
        Me._CmbPortNo_nByte_1.TabStop = True
        Me._CmbPortNo_nByte_1.Visible = True
        Me._CmbPortNo_nByte_1.Name = "_CmbPortNo_nByte_1"
        Me.Cmd_Out_nByte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_nByte.Text = "複数Byte 出力"
        Me.Cmd_Out_nByte.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_nByte.Location = New System.Drawing.Point(28, 129)
        Me.Cmd_Out_nByte.TabIndex = 29
        Me.Cmd_Out_nByte.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_nByte.CausesValidation = True
        Me.Cmd_Out_nByte.Enabled = True
        Me.Cmd_Out_nByte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_nByte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_nByte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_nByte.TabStop = True
        Me.Cmd_Out_nByte.Name = "Cmd_Out_nByte"
        Me._CmbPortNo_nByte_0.Size = New System.Drawing.Size(57, 20)
        Me._CmbPortNo_nByte_0.Location = New System.Drawing.Point(147, 129)
        Me._CmbPortNo_nByte_0.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me._CmbPortNo_nByte_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._CmbPortNo_nByte_0.TabIndex = 28
        Me._CmbPortNo_nByte_0.BackColor = System.Drawing.SystemColors.Window
        Me._CmbPortNo_nByte_0.CausesValidation = True
        Me._CmbPortNo_nByte_0.Enabled = True
        Me._CmbPortNo_nByte_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CmbPortNo_nByte_0.IntegralHeight = True
        Me._CmbPortNo_nByte_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmbPortNo_nByte_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmbPortNo_nByte_0.Sorted = False
        Me._CmbPortNo_nByte_0.TabStop = True
        Me._CmbPortNo_nByte_0.Visible = True
        Me._CmbPortNo_nByte_0.Name = "_CmbPortNo_nByte_0"
        Me.CmbPortNo_8Byte.Size = New System.Drawing.Size(57, 20)
        Me.CmbPortNo_8Byte.Location = New System.Drawing.Point(147, 99)
        Me.CmbPortNo_8Byte.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.CmbPortNo_8Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPortNo_8Byte.TabIndex = 7
        Me.CmbPortNo_8Byte.BackColor = System.Drawing.SystemColors.Window
        Me.CmbPortNo_8Byte.CausesValidation = True
        Me.CmbPortNo_8Byte.Enabled = True
        Me.CmbPortNo_8Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbPortNo_8Byte.IntegralHeight = True
        Me.CmbPortNo_8Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbPortNo_8Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbPortNo_8Byte.Sorted = False
        Me.CmbPortNo_8Byte.TabStop = True
        Me.CmbPortNo_8Byte.Visible = True
        Me.CmbPortNo_8Byte.Name = "CmbPortNo_8Byte"
        Me.Cmd_Out_8Byte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_8Byte.Text = "8 Byte 出力"
        Me.Cmd_Out_8Byte.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_8Byte.Location = New System.Drawing.Point(28, 99)
        Me.Cmd_Out_8Byte.TabIndex = 8
        Me.Cmd_Out_8Byte.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_8Byte.CausesValidation = True
        Me.Cmd_Out_8Byte.Enabled = True
        Me.Cmd_Out_8Byte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_8Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_8Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_8Byte.TabStop = True
        Me.Cmd_Out_8Byte.Name = "Cmd_Out_8Byte"
        Me.Cmd_Out_4Byte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_4Byte.Text = "4 Byte 出力"
        Me.Cmd_Out_4Byte.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_4Byte.Location = New System.Drawing.Point(28, 78)
        Me.Cmd_Out_4Byte.TabIndex = 6
        Me.Cmd_Out_4Byte.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_4Byte.CausesValidation = True
        Me.Cmd_Out_4Byte.Enabled = True
        Me.Cmd_Out_4Byte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_4Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_4Byte.TabStop = True
        Me.Cmd_Out_4Byte.Name = "Cmd_Out_4Byte"
        Me.CmbPortNo_4Byte.Size = New System.Drawing.Size(57, 20)
        Me.CmbPortNo_4Byte.Location = New System.Drawing.Point(147, 78)
        Me.CmbPortNo_4Byte.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.CmbPortNo_4Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPortNo_4Byte.TabIndex = 5
        Me.CmbPortNo_4Byte.BackColor = System.Drawing.SystemColors.Window
        Me.CmbPortNo_4Byte.CausesValidation = True
        Me.CmbPortNo_4Byte.Enabled = True
        Me.CmbPortNo_4Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbPortNo_4Byte.IntegralHeight = True
        Me.CmbPortNo_4Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbPortNo_4Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbPortNo_4Byte.Sorted = False
        Me.CmbPortNo_4Byte.TabStop = True
        Me.CmbPortNo_4Byte.Visible = True
        Me.CmbPortNo_4Byte.Name = "CmbPortNo_4Byte"
        Me.CmbPortNo_2Byte.Size = New System.Drawing.Size(57, 20)
        Me.CmbPortNo_2Byte.Location = New System.Drawing.Point(147, 57)
        Me.CmbPortNo_2Byte.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.CmbPortNo_2Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPortNo_2Byte.TabIndex = 3
        Me.CmbPortNo_2Byte.BackColor = System.Drawing.SystemColors.Window
        Me.CmbPortNo_2Byte.CausesValidation = True
        Me.CmbPortNo_2Byte.Enabled = True
        Me.CmbPortNo_2Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbPortNo_2Byte.IntegralHeight = True
        Me.CmbPortNo_2Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbPortNo_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbPortNo_2Byte.Sorted = False
        Me.CmbPortNo_2Byte.TabStop = True
        Me.CmbPortNo_2Byte.Visible = True
        Me.CmbPortNo_2Byte.Name = "CmbPortNo_2Byte"
        Me.Cmd_Out_2Byte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_2Byte.Text = "2 Byte 出力"
        Me.Cmd_Out_2Byte.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_2Byte.Location = New System.Drawing.Point(28, 57)
        Me.Cmd_Out_2Byte.TabIndex = 4
        Me.Cmd_Out_2Byte.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_2Byte.CausesValidation = True
        Me.Cmd_Out_2Byte.Enabled = True
        Me.Cmd_Out_2Byte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_2Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_2Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_2Byte.TabStop = True
        Me.Cmd_Out_2Byte.Name = "Cmd_Out_2Byte"
        Me.Cmd_Out_1Byte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmd_Out_1Byte.Text = "1 Byte 出力"
        Me.Cmd_Out_1Byte.Size = New System.Drawing.Size(99, 22)
        Me.Cmd_Out_1Byte.Location = New System.Drawing.Point(28, 36)
        Me.Cmd_Out_1Byte.TabIndex = 2
        Me.Cmd_Out_1Byte.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Out_1Byte.CausesValidation = True
        Me.Cmd_Out_1Byte.Enabled = True
        Me.Cmd_Out_1Byte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Out_1Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Out_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Out_1Byte.TabStop = True
        Me.Cmd_Out_1Byte.Name = "Cmd_Out_1Byte"
        Me.CmbPortNo_1Byte.Size = New System.Drawing.Size(57, 20)
        Me.CmbPortNo_1Byte.Location = New System.Drawing.Point(147, 36)
        Me.CmbPortNo_1Byte.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.CmbPortNo_1Byte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPortNo_1Byte.TabIndex = 1
        Me.CmbPortNo_1Byte.BackColor = System.Drawing.SystemColors.Window
        Me.CmbPortNo_1Byte.CausesValidation = True
        Me.CmbPortNo_1Byte.Enabled = True
        Me.CmbPortNo_1Byte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbPortNo_1Byte.IntegralHeight = True
        Me.CmbPortNo_1Byte.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbPortNo_1Byte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbPortNo_1Byte.Sorted = False
        Me.CmbPortNo_1Byte.TabStop = True
        Me.CmbPortNo_1Byte.Visible = True
        Me.CmbPortNo_1Byte.Name = "CmbPortNo_1Byte"
        Me.Label3.Text = "※出力値は直接入力することもできます。"
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Size = New System.Drawing.Size(211, 16)
        Me.Label3.Location = New System.Drawing.Point(217, 195)
        Me.Label3.TabIndex = 60
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        Me.Label21.Text = "h"
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Size = New System.Drawing.Size(15, 19)
        Me.Label21.Location = New System.Drawing.Point(308, 168)
        Me.Label21.TabIndex = 34
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Enabled = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.UseMnemonic = True
        Me.Label21.Visible = True
        Me.Label21.AutoSize = False
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label21.Name = "Label21"
        Me.Label17.Text = "h"
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Size = New System.Drawing.Size(15, 19)
        Me.Label17.Location = New System.Drawing.Point(308, 150)
        Me.Label17.TabIndex = 33
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Enabled = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.UseMnemonic = True
        Me.Label17.Visible = True
        Me.Label17.AutoSize = False
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label17.Name = "Label17"
        Me.Label20.Text = "h"
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Size = New System.Drawing.Size(15, 19)
        Me.Label20.Location = New System.Drawing.Point(308, 132)
        Me.Label20.TabIndex = 30
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Enabled = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.UseMnemonic = True
        Me.Label20.Visible = True
        Me.Label20.AutoSize = False
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label20.Name = "Label20"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label14.Text = "ポート番号"
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Size = New System.Drawing.Size(71, 16)
        Me.Label14.Location = New System.Drawing.Point(140, 21)
        Me.Label14.TabIndex = 22
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Enabled = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.UseMnemonic = True
        Me.Label14.Visible = True
        Me.Label14.AutoSize = False
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label14.Name = "Label14"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Text = "出力値２"
        Me.Label13.Size = New System.Drawing.Size(99, 16)
        Me.Label13.Location = New System.Drawing.Point(315, 21)
        Me.Label13.TabIndex = 15
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Enabled = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.UseMnemonic = True
        Me.Label13.Visible = True
        Me.Label13.AutoSize = False
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label13.Name = "Label13"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label12.Text = "出力値１"
        Me.Label12.Size = New System.Drawing.Size(99, 16)
        Me.Label12.Location = New System.Drawing.Point(210, 21)
        Me.Label12.TabIndex = 14
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Enabled = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.UseMnemonic = True
        Me.Label12.Visible = True
        Me.Label12.AutoSize = False
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label12.Name = "Label12"
        Me.Label10.Text = "h"
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Size = New System.Drawing.Size(15, 19)
        Me.Label10.Location = New System.Drawing.Point(413, 102)
        Me.Label10.TabIndex = 13
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Enabled = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = False
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        Me.Label8.Text = "h"
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Size = New System.Drawing.Size(15, 19)
        Me.Label8.Location = New System.Drawing.Point(308, 102)
        Me.Label8.TabIndex = 12
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        Me.Label9.Text = "h"
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Size = New System.Drawing.Size(15, 19)
        Me.Label9.Location = New System.Drawing.Point(308, 81)
        Me.Label9.TabIndex = 11
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Enabled = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = False
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        Me.Label4.Text = "h"
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Size = New System.Drawing.Size(15, 19)
        Me.Label4.Location = New System.Drawing.Point(308, 60)
        Me.Label4.TabIndex = 10
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        Me.Label5.Text = "h"
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Size = New System.Drawing.Size(15, 19)
        Me.Label5.Location = New System.Drawing.Point(308, 39)
        Me.Label5.TabIndex = 9
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Text = "スイッチ番号"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.Location = New System.Drawing.Point(119, 12)
        Me.Label2.TabIndex = 45
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Text = "ボード名"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.Location = New System.Drawing.Point(28, 12)
        Me.Label1.TabIndex = 44
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.LblOpenStatus.ForeColor = System.Drawing.Color.Red
        Me.LblOpenStatus.Size = New System.Drawing.Size(302, 19)
        Me.LblOpenStatus.Location = New System.Drawing.Point(28, 51)
        Me.LblOpenStatus.TabIndex = 43
        Me.LblOpenStatus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblOpenStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LblOpenStatus.Enabled = True
        Me.LblOpenStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblOpenStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblOpenStatus.UseMnemonic = True
        Me.LblOpenStatus.Visible = True
        Me.LblOpenStatus.AutoSize = False
        Me.LblOpenStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LblOpenStatus.Name = "LblOpenStatus"
        Me.Controls.Add(Cmd_Out_All0)
        Me.Controls.Add(CmdClose)
        Me.Controls.Add(CmbSwNo)
        Me.Controls.Add(CmdOpen)
        Me.Controls.Add(CmBdName)
        Me.Controls.Add(Frame4)
        Me.Controls.Add(Frame3)
        Me.Controls.Add(Frame1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(LblOpenStatus)
        Me.Frame4.Controls.Add(_Data_nBit_2)
        Me.Frame4.Controls.Add(_Data_nBit_1)
        Me.Frame4.Controls.Add(_Data_nBit_0)
        Me.Frame4.Controls.Add(Data_1Bit)
        Me.Frame4.Controls.Add(_CmbSigNo_nBit_2)
        Me.Frame4.Controls.Add(_CmbSigNo_nBit_1)
        Me.Frame4.Controls.Add(Cmd_Out_nBit)
        Me.Frame4.Controls.Add(_CmbSigNo_nBit_0)
        Me.Frame4.Controls.Add(CmbSigNo_1Bit)
        Me.Frame4.Controls.Add(Cmd_Out_1Bit)
        Me.Frame4.Controls.Add(Label16)
        Me.Frame4.Controls.Add(Label15)
        Me.Frame3.Controls.Add(_OptIoDir_4)
        Me.Frame3.Controls.Add(_OptIoDir_3)
        Me.Frame3.Controls.Add(_OptIoDir_2)
        Me.Frame3.Controls.Add(_OptIoDir_1)
        Me.Frame3.Controls.Add(_OptIoDir_0)
        Me.Frame3.Controls.Add(LblIoDirNote)
        Me.Frame1.Controls.Add(_Data_nByte_2)
        Me.Frame1.Controls.Add(_Data_nByte_1)
        Me.Frame1.Controls.Add(_Data_nByte_0)
        Me.Frame1.Controls.Add(_Data_8Byte_1)
        Me.Frame1.Controls.Add(_Data_8Byte_0)
        Me.Frame1.Controls.Add(Data_4Byte)
        Me.Frame1.Controls.Add(Data_2Byte)
        Me.Frame1.Controls.Add(Data_1Byte)
        Me.Frame1.Controls.Add(_CmbPortNo_nByte_2)
        Me.Frame1.Controls.Add(_CmbPortNo_nByte_1)
        Me.Frame1.Controls.Add(Cmd_Out_nByte)
        Me.Frame1.Controls.Add(_CmbPortNo_nByte_0)
        Me.Frame1.Controls.Add(CmbPortNo_8Byte)
        Me.Frame1.Controls.Add(Cmd_Out_8Byte)
        Me.Frame1.Controls.Add(Cmd_Out_4Byte)
        Me.Frame1.Controls.Add(CmbPortNo_4Byte)
        Me.Frame1.Controls.Add(CmbPortNo_2Byte)
        Me.Frame1.Controls.Add(Cmd_Out_2Byte)
        Me.Frame1.Controls.Add(Cmd_Out_1Byte)
        Me.Frame1.Controls.Add(CmbPortNo_1Byte)
        Me.Frame1.Controls.Add(Label3)
        Me.Frame1.Controls.Add(Label21)
        Me.Frame1.Controls.Add(Label17)
        Me.Frame1.Controls.Add(Label20)
        Me.Frame1.Controls.Add(Label14)
        Me.Frame1.Controls.Add(Label13)
        Me.Frame1.Controls.Add(Label12)
        Me.Frame1.Controls.Add(Label10)
        Me.Frame1.Controls.Add(Label8)
        Me.Frame1.Controls.Add(Label9)
        Me.Frame1.Controls.Add(Label4)
        Me.Frame1.Controls.Add(Label5)
        Me.CmbPortNo_nByte.SetIndex(_CmbPortNo_nByte_2, CType(2, Short))
        Me.CmbPortNo_nByte.SetIndex(_CmbPortNo_nByte_1, CType(1, Short))
        Me.CmbPortNo_nByte.SetIndex(_CmbPortNo_nByte_0, CType(0, Short))
        Me.CmbSigNo_nBit.SetIndex(_CmbSigNo_nBit_2, CType(2, Short))
        Me.CmbSigNo_nBit.SetIndex(_CmbSigNo_nBit_1, CType(1, Short))
        Me.CmbSigNo_nBit.SetIndex(_CmbSigNo_nBit_0, CType(0, Short))
        Me.Data_8Byte.SetIndex(_Data_8Byte_1, CType(1, Short))
        Me.Data_8Byte.SetIndex(_Data_8Byte_0, CType(0, Short))
        Me.Data_nBit.SetIndex(_Data_nBit_2, CType(2, Short))
        Me.Data_nBit.SetIndex(_Data_nBit_1, CType(1, Short))
        Me.Data_nBit.SetIndex(_Data_nBit_0, CType(0, Short))
        Me.Data_nByte.SetIndex(_Data_nByte_2, CType(2, Short))
        Me.Data_nByte.SetIndex(_Data_nByte_1, CType(1, Short))
        Me.Data_nByte.SetIndex(_Data_nByte_0, CType(0, Short))
        Me.OptIoDir.SetIndex(_OptIoDir_4, CType(4, Short))
        Me.OptIoDir.SetIndex(_OptIoDir_3, CType(3, Short))
        Me.OptIoDir.SetIndex(_OptIoDir_2, CType(2, Short))
        Me.OptIoDir.SetIndex(_OptIoDir_1, CType(1, Short))
        Me.OptIoDir.SetIndex(_OptIoDir_0, CType(0, Short))
        CType(Me.OptIoDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_nByte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_nBit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_8Byte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSigNo_nBit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPortNo_nByte, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
#End Region 
End Class

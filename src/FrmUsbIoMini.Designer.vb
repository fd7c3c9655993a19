Partial Class FrmUsbIoMini
#Region "Windows フォーム デザイナ生成コード "
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更してください。
	'コード エディタを使って変更しないでください。
    Public WithEvents IntoOut As System.Windows.Forms.Button
    Public WithEvents OutTst As System.Windows.Forms.Button
    Public WithEvents OutClear As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents _In0_7 As System.Windows.Forms.Button
    Public WithEvents _In0_6 As System.Windows.Forms.Button
    Public WithEvents _In0_5 As System.Windows.Forms.Button
    Public WithEvents _In0_4 As System.Windows.Forms.Button
    Public WithEvents _In0_3 As System.Windows.Forms.Button
    Public WithEvents _In0_2 As System.Windows.Forms.Button
    Public WithEvents _In0_1 As System.Windows.Forms.Button
    Public WithEvents _In0_0 As System.Windows.Forms.Button
    Public WithEvents _Out1_3 As System.Windows.Forms.Button
    Public WithEvents _Out1_2 As System.Windows.Forms.Button
    Public WithEvents _Out1_1 As System.Windows.Forms.Button
    Public WithEvents _Out1_0 As System.Windows.Forms.Button
    Public WithEvents _Out0_7 As System.Windows.Forms.Button
    Public WithEvents _Out0_6 As System.Windows.Forms.Button
    Public WithEvents _Out0_5 As System.Windows.Forms.Button
    Public WithEvents _Out0_4 As System.Windows.Forms.Button
    Public WithEvents _Out0_3 As System.Windows.Forms.Button
    Public WithEvents _Out0_2 As System.Windows.Forms.Button
    Public WithEvents _Out0_1 As System.Windows.Forms.Button
    Public WithEvents _Out0_0 As System.Windows.Forms.Button
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents In0 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Out0 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Out1 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmUsbIoMini))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.IntoOut = New System.Windows.Forms.Button
        Me.OutTst = New System.Windows.Forms.Button
        Me.OutClear = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(components)
        Me._In0_7 = New System.Windows.Forms.Button
        Me._In0_6 = New System.Windows.Forms.Button
        Me._In0_5 = New System.Windows.Forms.Button
        Me._In0_4 = New System.Windows.Forms.Button
        Me._In0_3 = New System.Windows.Forms.Button
        Me._In0_2 = New System.Windows.Forms.Button
        Me._In0_1 = New System.Windows.Forms.Button
        Me._In0_0 = New System.Windows.Forms.Button
        Me._Out1_3 = New System.Windows.Forms.Button
        Me._Out1_2 = New System.Windows.Forms.Button
        Me._Out1_1 = New System.Windows.Forms.Button
        Me._Out1_0 = New System.Windows.Forms.Button
        Me._Out0_7 = New System.Windows.Forms.Button
        Me._Out0_6 = New System.Windows.Forms.Button
        Me._Out0_5 = New System.Windows.Forms.Button
        Me._Out0_4 = New System.Windows.Forms.Button
        Me._Out0_3 = New System.Windows.Forms.Button
        Me._Out0_2 = New System.Windows.Forms.Button
        Me._Out0_1 = New System.Windows.Forms.Button
        Me._Out0_0 = New System.Windows.Forms.Button
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.In0 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Out0 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Out1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.In0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Text = "Usb I/O Mini (ADK0502854)"
        Me.ClientSize = New System.Drawing.Size(389, 253)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Icon = CType(resources.GetObject("FrmUsbIoMini.Icon"), System.Drawing.Icon)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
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
        Me.Name = "FrmUsbIoMini"
        Me.IntoOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IntoOut.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.IntoOut.Text = "IN0 to Out0"
        Me.IntoOut.Size = New System.Drawing.Size(73, 25)
        Me.IntoOut.Location = New System.Drawing.Point(216, 216)
        Me.IntoOut.TabIndex = 45
        Me.IntoOut.CausesValidation = True
        Me.IntoOut.Enabled = True
        Me.IntoOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IntoOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.IntoOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IntoOut.TabStop = True
        Me.IntoOut.Name = "IntoOut"
        Me.OutTst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutTst.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.OutTst.Text = "Out Test"
        Me.OutTst.Size = New System.Drawing.Size(65, 25)
        Me.OutTst.Location = New System.Drawing.Point(136, 216)
        Me.OutTst.TabIndex = 44
        Me.OutTst.CausesValidation = True
        Me.OutTst.Enabled = True
        Me.OutTst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OutTst.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutTst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutTst.TabStop = True
        Me.OutTst.Name = "OutTst"
        Me.OutClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutClear.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.OutClear.Text = "Out Cllear"
        Me.OutClear.Size = New System.Drawing.Size(65, 25)
        Me.OutClear.Location = New System.Drawing.Point(56, 216)
        Me.OutClear.TabIndex = 43
        Me.OutClear.CausesValidation = True
        Me.OutClear.Enabled = True
        Me.OutClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OutClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutClear.TabStop = True
        Me.OutClear.Name = "OutClear"
        Me.Timer1.Interval = 50
        Me.Timer1.Enabled = True
        Me._In0_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_7.Size = New System.Drawing.Size(33, 33)
        Me._In0_7.Location = New System.Drawing.Point(336, 152)
        Me._In0_7.TabIndex = 30
        Me._In0_7.BackColor = System.Drawing.SystemColors.Control
        Me._In0_7.CausesValidation = True
        Me._In0_7.Enabled = True
        Me._In0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_7.TabStop = True
        Me._In0_7.Name = "_In0_7"
        Me._In0_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_6.Size = New System.Drawing.Size(33, 33)
        Me._In0_6.Location = New System.Drawing.Point(296, 152)
        Me._In0_6.TabIndex = 29
        Me._In0_6.BackColor = System.Drawing.SystemColors.Control
        Me._In0_6.CausesValidation = True
        Me._In0_6.Enabled = True
        Me._In0_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_6.TabStop = True
        Me._In0_6.Name = "_In0_6"
        Me._In0_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_5.Size = New System.Drawing.Size(33, 33)
        Me._In0_5.Location = New System.Drawing.Point(256, 152)
        Me._In0_5.TabIndex = 28
        Me._In0_5.BackColor = System.Drawing.SystemColors.Control
        Me._In0_5.CausesValidation = True
        Me._In0_5.Enabled = True
        Me._In0_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_5.TabStop = True
        Me._In0_5.Name = "_In0_5"
        Me._In0_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_4.Size = New System.Drawing.Size(33, 33)
        Me._In0_4.Location = New System.Drawing.Point(216, 152)
        Me._In0_4.TabIndex = 27
        Me._In0_4.BackColor = System.Drawing.SystemColors.Control
        Me._In0_4.CausesValidation = True
        Me._In0_4.Enabled = True
        Me._In0_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_4.TabStop = True
        Me._In0_4.Name = "_In0_4"
        Me._In0_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_3.Size = New System.Drawing.Size(33, 33)
        Me._In0_3.Location = New System.Drawing.Point(176, 152)
        Me._In0_3.TabIndex = 26
        Me._In0_3.BackColor = System.Drawing.SystemColors.Control
        Me._In0_3.CausesValidation = True
        Me._In0_3.Enabled = True
        Me._In0_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_3.TabStop = True
        Me._In0_3.Name = "_In0_3"
        Me._In0_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_2.Size = New System.Drawing.Size(33, 33)
        Me._In0_2.Location = New System.Drawing.Point(136, 152)
        Me._In0_2.TabIndex = 25
        Me._In0_2.BackColor = System.Drawing.SystemColors.Control
        Me._In0_2.CausesValidation = True
        Me._In0_2.Enabled = True
        Me._In0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_2.TabStop = True
        Me._In0_2.Name = "_In0_2"
        Me._In0_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_1.Size = New System.Drawing.Size(33, 33)
        Me._In0_1.Location = New System.Drawing.Point(96, 152)
        Me._In0_1.TabIndex = 24
        Me._In0_1.BackColor = System.Drawing.SystemColors.Control
        Me._In0_1.CausesValidation = True
        Me._In0_1.Enabled = True
        Me._In0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_1.TabStop = True
        Me._In0_1.Name = "_In0_1"
        Me._In0_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._In0_0.BackColor = System.Drawing.Color.FromARGB(192, 192, 192)
        Me._In0_0.Enabled = False
        Me._In0_0.Size = New System.Drawing.Size(33, 33)
        Me._In0_0.Location = New System.Drawing.Point(56, 152)
        Me._In0_0.TabIndex = 23
        Me._In0_0.CausesValidation = True
        Me._In0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._In0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._In0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._In0_0.TabStop = True
        Me._In0_0.Name = "_In0_0"
        Me._Out1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out1_3.Size = New System.Drawing.Size(33, 33)
        Me._Out1_3.Location = New System.Drawing.Point(176, 80)
        Me._Out1_3.TabIndex = 21
        Me._Out1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Out1_3.CausesValidation = True
        Me._Out1_3.Enabled = True
        Me._Out1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out1_3.TabStop = True
        Me._Out1_3.Name = "_Out1_3"
        Me._Out1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out1_2.Size = New System.Drawing.Size(33, 33)
        Me._Out1_2.Location = New System.Drawing.Point(136, 80)
        Me._Out1_2.TabIndex = 20
        Me._Out1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Out1_2.CausesValidation = True
        Me._Out1_2.Enabled = True
        Me._Out1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out1_2.TabStop = True
        Me._Out1_2.Name = "_Out1_2"
        Me._Out1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out1_1.Size = New System.Drawing.Size(33, 33)
        Me._Out1_1.Location = New System.Drawing.Point(96, 80)
        Me._Out1_1.TabIndex = 19
        Me._Out1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Out1_1.CausesValidation = True
        Me._Out1_1.Enabled = True
        Me._Out1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out1_1.TabStop = True
        Me._Out1_1.Name = "_Out1_1"
        Me._Out1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out1_0.BackColor = System.Drawing.Color.FromARGB(192, 192, 192)
        Me._Out1_0.Size = New System.Drawing.Size(33, 33)
        Me._Out1_0.Location = New System.Drawing.Point(56, 80)
        Me._Out1_0.TabIndex = 18
        Me._Out1_0.CausesValidation = True
        Me._Out1_0.Enabled = True
        Me._Out1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out1_0.TabStop = True
        Me._Out1_0.Name = "_Out1_0"
        Me._Out0_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_7.Size = New System.Drawing.Size(33, 33)
        Me._Out0_7.Location = New System.Drawing.Point(336, 24)
        Me._Out0_7.TabIndex = 15
        Me._Out0_7.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_7.CausesValidation = True
        Me._Out0_7.Enabled = True
        Me._Out0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_7.TabStop = True
        Me._Out0_7.Name = "_Out0_7"
        Me._Out0_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_6.Size = New System.Drawing.Size(33, 33)
        Me._Out0_6.Location = New System.Drawing.Point(296, 24)
        Me._Out0_6.TabIndex = 13
        Me._Out0_6.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_6.CausesValidation = True
        Me._Out0_6.Enabled = True
        Me._Out0_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_6.TabStop = True
        Me._Out0_6.Name = "_Out0_6"
        Me._Out0_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_5.Size = New System.Drawing.Size(33, 33)
        Me._Out0_5.Location = New System.Drawing.Point(256, 24)
        Me._Out0_5.TabIndex = 11
        Me._Out0_5.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_5.CausesValidation = True
        Me._Out0_5.Enabled = True
        Me._Out0_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_5.TabStop = True
        Me._Out0_5.Name = "_Out0_5"
        Me._Out0_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_4.Size = New System.Drawing.Size(33, 33)
        Me._Out0_4.Location = New System.Drawing.Point(216, 24)
        Me._Out0_4.TabIndex = 9
        Me._Out0_4.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_4.CausesValidation = True
        Me._Out0_4.Enabled = True
        Me._Out0_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_4.TabStop = True
        Me._Out0_4.Name = "_Out0_4"
        Me._Out0_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_3.Size = New System.Drawing.Size(33, 33)
        Me._Out0_3.Location = New System.Drawing.Point(176, 24)
        Me._Out0_3.TabIndex = 7
        Me._Out0_3.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_3.CausesValidation = True
        Me._Out0_3.Enabled = True
        Me._Out0_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_3.TabStop = True
        Me._Out0_3.Name = "_Out0_3"
        Me._Out0_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_2.Size = New System.Drawing.Size(33, 33)
        Me._Out0_2.Location = New System.Drawing.Point(136, 24)
        Me._Out0_2.TabIndex = 5
        Me._Out0_2.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_2.CausesValidation = True
        Me._Out0_2.Enabled = True
        Me._Out0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_2.TabStop = True
        Me._Out0_2.Name = "_Out0_2"
        Me._Out0_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_1.Size = New System.Drawing.Size(33, 33)
        Me._Out0_1.Location = New System.Drawing.Point(96, 24)
        Me._Out0_1.TabIndex = 3
        Me._Out0_1.BackColor = System.Drawing.SystemColors.Control
        Me._Out0_1.CausesValidation = True
        Me._Out0_1.Enabled = True
        Me._Out0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_1.TabStop = True
        Me._Out0_1.Name = "_Out0_1"
        Me._Out0_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._Out0_0.BackColor = System.Drawing.Color.FromARGB(192, 192, 192)
        Me._Out0_0.Size = New System.Drawing.Size(33, 33)
        Me._Out0_0.Location = New System.Drawing.Point(56, 24)
        Me._Out0_0.TabIndex = 0
        Me._Out0_0.CausesValidation = True
        Me._Out0_0.Enabled = True
        Me._Out0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Out0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Out0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Out0_0.TabStop = True
        Me._Out0_0.Name = "_Out0_0"
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Visible = True
        Me.Line2.Location = New System.Drawing.Point(8, 200)
        Me.Line2.Width = 368
        Me.Line2.Height = 1
        Me.Line2.Name = "Line2"
        Me.Label23.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label23.Text = "0"
        Me.Label23.Size = New System.Drawing.Size(9, 17)
        Me.Label23.Location = New System.Drawing.Point(68, 136)
        Me.Label23.TabIndex = 42
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label23.Enabled = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.UseMnemonic = True
        Me.Label23.Visible = True
        Me.Label23.AutoSize = False
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label23.Name = "Label23"
        Me.Label22.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label22.Text = "1"
        Me.Label22.Size = New System.Drawing.Size(9, 17)
        Me.Label22.Location = New System.Drawing.Point(108, 136)
        Me.Label22.TabIndex = 41
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label22.Enabled = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.UseMnemonic = True
        Me.Label22.Visible = True
        Me.Label22.AutoSize = False
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label22.Name = "Label22"
        Me.Label21.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label21.Text = "2"
        Me.Label21.Size = New System.Drawing.Size(9, 17)
        Me.Label21.Location = New System.Drawing.Point(148, 136)
        Me.Label21.TabIndex = 40
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label21.Enabled = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.UseMnemonic = True
        Me.Label21.Visible = True
        Me.Label21.AutoSize = False
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label21.Name = "Label21"
        Me.Label20.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label20.Text = "3"
        Me.Label20.Size = New System.Drawing.Size(9, 17)
        Me.Label20.Location = New System.Drawing.Point(188, 136)
        Me.Label20.TabIndex = 39
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label20.Enabled = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.UseMnemonic = True
        Me.Label20.Visible = True
        Me.Label20.AutoSize = False
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label20.Name = "Label20"
        Me.Label15.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label15.Text = "4"
        Me.Label15.Size = New System.Drawing.Size(9, 17)
        Me.Label15.Location = New System.Drawing.Point(228, 136)
        Me.Label15.TabIndex = 38
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label15.Enabled = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.UseMnemonic = True
        Me.Label15.Visible = True
        Me.Label15.AutoSize = False
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label15.Name = "Label15"
        Me.Label14.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label14.Text = "5"
        Me.Label14.Size = New System.Drawing.Size(9, 17)
        Me.Label14.Location = New System.Drawing.Point(267, 136)
        Me.Label14.TabIndex = 37
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label14.Enabled = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.UseMnemonic = True
        Me.Label14.Visible = True
        Me.Label14.AutoSize = False
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label14.Name = "Label14"
        Me.Label13.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label13.Text = "6"
        Me.Label13.Size = New System.Drawing.Size(9, 17)
        Me.Label13.Location = New System.Drawing.Point(308, 136)
        Me.Label13.TabIndex = 36
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label13.Enabled = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.UseMnemonic = True
        Me.Label13.Visible = True
        Me.Label13.AutoSize = False
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label13.Name = "Label13"
        Me.Label12.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label12.Text = "7"
        Me.Label12.Size = New System.Drawing.Size(9, 17)
        Me.Label12.Location = New System.Drawing.Point(348, 136)
        Me.Label12.TabIndex = 35
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.Enabled = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.UseMnemonic = True
        Me.Label12.Visible = True
        Me.Label12.AutoSize = False
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label12.Name = "Label12"
        Me.Label19.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label19.Text = "0"
        Me.Label19.Size = New System.Drawing.Size(9, 17)
        Me.Label19.Location = New System.Drawing.Point(68, 64)
        Me.Label19.TabIndex = 34
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label19.Enabled = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.UseMnemonic = True
        Me.Label19.Visible = True
        Me.Label19.AutoSize = False
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label19.Name = "Label19"
        Me.Label18.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label18.Text = "1"
        Me.Label18.Size = New System.Drawing.Size(9, 17)
        Me.Label18.Location = New System.Drawing.Point(108, 64)
        Me.Label18.TabIndex = 33
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label18.Enabled = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.UseMnemonic = True
        Me.Label18.Visible = True
        Me.Label18.AutoSize = False
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label18.Name = "Label18"
        Me.Label17.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label17.Text = "2"
        Me.Label17.Size = New System.Drawing.Size(9, 17)
        Me.Label17.Location = New System.Drawing.Point(148, 64)
        Me.Label17.TabIndex = 32
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label17.Enabled = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.UseMnemonic = True
        Me.Label17.Visible = True
        Me.Label17.AutoSize = False
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label17.Name = "Label17"
        Me.Label16.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label16.Text = "3"
        Me.Label16.Size = New System.Drawing.Size(9, 17)
        Me.Label16.Location = New System.Drawing.Point(188, 64)
        Me.Label16.TabIndex = 31
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label16.Enabled = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.UseMnemonic = True
        Me.Label16.Visible = True
        Me.Label16.AutoSize = False
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label16.Name = "Label16"
        Me.Label10.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label10.Text = "IN0"
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Size = New System.Drawing.Size(25, 17)
        Me.Label10.Location = New System.Drawing.Point(16, 160)
        Me.Label10.TabIndex = 22
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.Enabled = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = False
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Visible = True
        Me.Line1.Location = New System.Drawing.Point(8, 128)
        Me.Line1.Width = 368
        Me.Line1.Height = 1
        Me.Line1.Name = "Line1"
        Me.Label11.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label11.Text = "OUT1"
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Size = New System.Drawing.Size(33, 17)
        Me.Label11.Location = New System.Drawing.Point(8, 88)
        Me.Label11.TabIndex = 17
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.Enabled = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.UseMnemonic = True
        Me.Label11.Visible = True
        Me.Label11.AutoSize = False
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label11.Name = "Label11"
        Me.Label9.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label9.Text = "7"
        Me.Label9.Size = New System.Drawing.Size(9, 17)
        Me.Label9.Location = New System.Drawing.Point(348, 8)
        Me.Label9.TabIndex = 16
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.Enabled = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = False
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        Me.Label8.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label8.Text = "6"
        Me.Label8.Size = New System.Drawing.Size(9, 17)
        Me.Label8.Location = New System.Drawing.Point(308, 8)
        Me.Label8.TabIndex = 14
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        Me.Label7.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label7.Text = "5"
        Me.Label7.Size = New System.Drawing.Size(9, 17)
        Me.Label7.Location = New System.Drawing.Point(266, 8)
        Me.Label7.TabIndex = 12
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Enabled = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        Me.Label6.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label6.Text = "4"
        Me.Label6.Size = New System.Drawing.Size(9, 17)
        Me.Label6.Location = New System.Drawing.Point(228, 8)
        Me.Label6.TabIndex = 10
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        Me.Label5.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label5.Text = "3"
        Me.Label5.Size = New System.Drawing.Size(9, 17)
        Me.Label5.Location = New System.Drawing.Point(188, 8)
        Me.Label5.TabIndex = 8
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        Me.Label4.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label4.Text = "2"
        Me.Label4.Size = New System.Drawing.Size(9, 17)
        Me.Label4.Location = New System.Drawing.Point(148, 8)
        Me.Label4.TabIndex = 6
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        Me.Label3.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label3.Text = "1"
        Me.Label3.Size = New System.Drawing.Size(9, 17)
        Me.Label3.Location = New System.Drawing.Point(108, 8)
        Me.Label3.TabIndex = 4
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        Me.Label2.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label2.Text = "0"
        Me.Label2.Size = New System.Drawing.Size(9, 17)
        Me.Label2.Location = New System.Drawing.Point(68, 8)
        Me.Label2.TabIndex = 2
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
        Me.Label1.Text = "OUT0"
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Size = New System.Drawing.Size(41, 17)
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(IntoOut)
        Me.Controls.Add(OutTst)
        Me.Controls.Add(OutClear)
        Me.Controls.Add(_In0_7)
        Me.Controls.Add(_In0_6)
        Me.Controls.Add(_In0_5)
        Me.Controls.Add(_In0_4)
        Me.Controls.Add(_In0_3)
        Me.Controls.Add(_In0_2)
        Me.Controls.Add(_In0_1)
        Me.Controls.Add(_In0_0)
        Me.Controls.Add(_Out1_3)
        Me.Controls.Add(_Out1_2)
        Me.Controls.Add(_Out1_1)
        Me.Controls.Add(_Out1_0)
        Me.Controls.Add(_Out0_7)
        Me.Controls.Add(_Out0_6)
        Me.Controls.Add(_Out0_5)
        Me.Controls.Add(_Out0_4)
        Me.Controls.Add(_Out0_3)
        Me.Controls.Add(_Out0_2)
        Me.Controls.Add(_Out0_1)
        Me.Controls.Add(_Out0_0)
        Me.Controls.Add(Line2)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Line1)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.In0.SetIndex(_In0_7, CType(7, Short))
        Me.In0.SetIndex(_In0_6, CType(6, Short))
        Me.In0.SetIndex(_In0_5, CType(5, Short))
        Me.In0.SetIndex(_In0_4, CType(4, Short))
        Me.In0.SetIndex(_In0_3, CType(3, Short))
        Me.In0.SetIndex(_In0_2, CType(2, Short))
        Me.In0.SetIndex(_In0_1, CType(1, Short))
        Me.In0.SetIndex(_In0_0, CType(0, Short))
        Me.Out0.SetIndex(_Out0_7, CType(7, Short))
        Me.Out0.SetIndex(_Out0_6, CType(6, Short))
        Me.Out0.SetIndex(_Out0_5, CType(5, Short))
        Me.Out0.SetIndex(_Out0_4, CType(4, Short))
        Me.Out0.SetIndex(_Out0_3, CType(3, Short))
        Me.Out0.SetIndex(_Out0_2, CType(2, Short))
        Me.Out0.SetIndex(_Out0_1, CType(1, Short))
        Me.Out0.SetIndex(_Out0_0, CType(0, Short))
        Me.Out1.SetIndex(_Out1_3, CType(3, Short))
        Me.Out1.SetIndex(_Out1_2, CType(2, Short))
        Me.Out1.SetIndex(_Out1_1, CType(1, Short))
        Me.Out1.SetIndex(_Out1_0, CType(0, Short))
        CType(Me.Out1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.In0, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
#End Region 
End Class

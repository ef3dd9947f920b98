Partial Class Form1
	Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码"
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.butSyncRead7 = New System.Windows.Forms.Button()
		Me.butSyncRead6 = New System.Windows.Forms.Button()
		Me.butSyncRead5 = New System.Windows.Forms.Button()
		Me.butSyncRead4 = New System.Windows.Forms.Button()
		Me.butSyncRead3 = New System.Windows.Forms.Button()
		Me.butSyncRead2 = New System.Windows.Forms.Button()
		Me.butSyncRead1 = New System.Windows.Forms.Button()
		Me.chkActiveState7 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState6 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState5 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState4 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState3 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState2 = New System.Windows.Forms.CheckBox()
		Me.chkActiveState1 = New System.Windows.Forms.CheckBox()
		Me.butWrite7 = New System.Windows.Forms.Button()
		Me.butWrite6 = New System.Windows.Forms.Button()
		Me.butWrite5 = New System.Windows.Forms.Button()
		Me.butWrite4 = New System.Windows.Forms.Button()
		Me.butWrite3 = New System.Windows.Forms.Button()
		Me.butWrite2 = New System.Windows.Forms.Button()
		Me.butWrite1 = New System.Windows.Forms.Button()
		Me.txtValueToWrite7 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite6 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite5 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite4 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite3 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite2 = New System.Windows.Forms.TextBox()
		Me.txtValueToWrite1 = New System.Windows.Forms.TextBox()
		Me.txtQuality7 = New System.Windows.Forms.TextBox()
		Me.txtQuality6 = New System.Windows.Forms.TextBox()
		Me.txtQuality5 = New System.Windows.Forms.TextBox()
		Me.txtQuality4 = New System.Windows.Forms.TextBox()
		Me.txtQuality3 = New System.Windows.Forms.TextBox()
		Me.txtQuality2 = New System.Windows.Forms.TextBox()
		Me.txtQuality1 = New System.Windows.Forms.TextBox()
		Me.txtValue7 = New System.Windows.Forms.TextBox()
		Me.txtValue6 = New System.Windows.Forms.TextBox()
		Me.txtValue5 = New System.Windows.Forms.TextBox()
		Me.txtValue4 = New System.Windows.Forms.TextBox()
		Me.txtValue3 = New System.Windows.Forms.TextBox()
		Me.txtValue2 = New System.Windows.Forms.TextBox()
		Me.txtValue1 = New System.Windows.Forms.TextBox()
		Me.butAddItems = New System.Windows.Forms.Button()
		Me.txtTagName7 = New System.Windows.Forms.TextBox()
		Me.txtTagName6 = New System.Windows.Forms.TextBox()
		Me.txtTagName5 = New System.Windows.Forms.TextBox()
		Me.txtTagName4 = New System.Windows.Forms.TextBox()
		Me.txtTagName3 = New System.Windows.Forms.TextBox()
		Me.txtTagName2 = New System.Windows.Forms.TextBox()
		Me.txtTagName1 = New System.Windows.Forms.TextBox()
		Me.txtTagName0 = New System.Windows.Forms.TextBox()
		Me.butRemoveItems = New System.Windows.Forms.Button()
		Me.butSyncRead0 = New System.Windows.Forms.Button()
		Me.chkActiveState0 = New System.Windows.Forms.CheckBox()
		Me.butWrite0 = New System.Windows.Forms.Button()
		Me.txtValueToWrite0 = New System.Windows.Forms.TextBox()
		Me.txtQuality0 = New System.Windows.Forms.TextBox()
		Me.txtValue0 = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txtServerName = New System.Windows.Forms.TextBox()
		Me.lstOPCServer = New System.Windows.Forms.ListBox()
		Me.butServerConnect = New System.Windows.Forms.Button()
		Me.OPCGroupFrame = New System.Windows.Forms.GroupBox()
		Me.chkGroupActive = New System.Windows.Forms.CheckBox()
		Me.txtDeadBand = New System.Windows.Forms.TextBox()
		Me.txtUpdateRate = New System.Windows.Forms.TextBox()
		Me.txtGroupName = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.butRemoveGroup = New System.Windows.Forms.Button()
		Me.butAddGroup = New System.Windows.Forms.Button()
		Me.ExitExample = New System.Windows.Forms.Button()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.txtNodeName = New System.Windows.Forms.TextBox()
		Me.lblOPCNodeName = New System.Windows.Forms.Label()
		Me.butDisconnectServer = New System.Windows.Forms.Button()
		Me.OPCGroupFrame.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'butSyncRead7
		'
		Me.butSyncRead7.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead7.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead7.Enabled = False
		Me.butSyncRead7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead7.Location = New System.Drawing.Point(489, 393)
		Me.butSyncRead7.Name = "butSyncRead7"
		Me.butSyncRead7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead7.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead7.TabIndex = 280
		Me.butSyncRead7.Text = "同步读"
		Me.butSyncRead7.UseVisualStyleBackColor = False
		'
		'butSyncRead6
		'
		Me.butSyncRead6.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead6.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead6.Enabled = False
		Me.butSyncRead6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead6.Location = New System.Drawing.Point(489, 368)
		Me.butSyncRead6.Name = "butSyncRead6"
		Me.butSyncRead6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead6.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead6.TabIndex = 279
		Me.butSyncRead6.Text = "同步读"
		Me.butSyncRead6.UseVisualStyleBackColor = False
		'
		'butSyncRead5
		'
		Me.butSyncRead5.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead5.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead5.Enabled = False
		Me.butSyncRead5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead5.Location = New System.Drawing.Point(489, 342)
		Me.butSyncRead5.Name = "butSyncRead5"
		Me.butSyncRead5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead5.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead5.TabIndex = 278
		Me.butSyncRead5.Text = "同步读"
		Me.butSyncRead5.UseVisualStyleBackColor = False
		'
		'butSyncRead4
		'
		Me.butSyncRead4.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead4.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead4.Enabled = False
		Me.butSyncRead4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead4.Location = New System.Drawing.Point(489, 316)
		Me.butSyncRead4.Name = "butSyncRead4"
		Me.butSyncRead4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead4.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead4.TabIndex = 277
		Me.butSyncRead4.Text = "同步读"
		Me.butSyncRead4.UseVisualStyleBackColor = False
		'
		'butSyncRead3
		'
		Me.butSyncRead3.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead3.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead3.Enabled = False
		Me.butSyncRead3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead3.Location = New System.Drawing.Point(489, 290)
		Me.butSyncRead3.Name = "butSyncRead3"
		Me.butSyncRead3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead3.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead3.TabIndex = 276
		Me.butSyncRead3.Text = "同步读"
		Me.butSyncRead3.UseVisualStyleBackColor = False
		'
		'butSyncRead2
		'
		Me.butSyncRead2.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead2.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead2.Enabled = False
		Me.butSyncRead2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead2.Location = New System.Drawing.Point(489, 264)
		Me.butSyncRead2.Name = "butSyncRead2"
		Me.butSyncRead2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead2.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead2.TabIndex = 275
		Me.butSyncRead2.Text = "同步读"
		Me.butSyncRead2.UseVisualStyleBackColor = False
		'
		'butSyncRead1
		'
		Me.butSyncRead1.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead1.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead1.Enabled = False
		Me.butSyncRead1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead1.Location = New System.Drawing.Point(489, 238)
		Me.butSyncRead1.Name = "butSyncRead1"
		Me.butSyncRead1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead1.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead1.TabIndex = 274
		Me.butSyncRead1.Text = "同步读"
		Me.butSyncRead1.UseVisualStyleBackColor = False
		'
		'chkActiveState7
		'
		Me.chkActiveState7.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState7.Checked = True
		Me.chkActiveState7.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState7.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState7.Enabled = False
		Me.chkActiveState7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState7.Location = New System.Drawing.Point(421, 397)
		Me.chkActiveState7.Name = "chkActiveState7"
		Me.chkActiveState7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState7.Size = New System.Drawing.Size(54, 19)
		Me.chkActiveState7.TabIndex = 273
		Me.chkActiveState7.Text = "激活"
		Me.chkActiveState7.UseVisualStyleBackColor = False
		'
		'chkActiveState6
		'
		Me.chkActiveState6.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState6.Checked = True
		Me.chkActiveState6.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState6.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState6.Enabled = False
		Me.chkActiveState6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState6.Location = New System.Drawing.Point(421, 371)
		Me.chkActiveState6.Name = "chkActiveState6"
		Me.chkActiveState6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState6.Size = New System.Drawing.Size(54, 18)
		Me.chkActiveState6.TabIndex = 272
		Me.chkActiveState6.Text = "激活"
		Me.chkActiveState6.UseVisualStyleBackColor = False
		'
		'chkActiveState5
		'
		Me.chkActiveState5.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState5.Checked = True
		Me.chkActiveState5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState5.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState5.Enabled = False
		Me.chkActiveState5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState5.Location = New System.Drawing.Point(421, 345)
		Me.chkActiveState5.Name = "chkActiveState5"
		Me.chkActiveState5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState5.Size = New System.Drawing.Size(54, 18)
		Me.chkActiveState5.TabIndex = 271
		Me.chkActiveState5.Text = "激活"
		Me.chkActiveState5.UseVisualStyleBackColor = False
		'
		'chkActiveState4
		'
		Me.chkActiveState4.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState4.Checked = True
		Me.chkActiveState4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState4.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState4.Enabled = False
		Me.chkActiveState4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState4.Location = New System.Drawing.Point(421, 319)
		Me.chkActiveState4.Name = "chkActiveState4"
		Me.chkActiveState4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState4.Size = New System.Drawing.Size(54, 18)
		Me.chkActiveState4.TabIndex = 270
		Me.chkActiveState4.Text = "激活"
		Me.chkActiveState4.UseVisualStyleBackColor = False
		'
		'chkActiveState3
		'
		Me.chkActiveState3.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState3.Checked = True
		Me.chkActiveState3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState3.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState3.Enabled = False
		Me.chkActiveState3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState3.Location = New System.Drawing.Point(421, 293)
		Me.chkActiveState3.Name = "chkActiveState3"
		Me.chkActiveState3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState3.Size = New System.Drawing.Size(54, 18)
		Me.chkActiveState3.TabIndex = 269
		Me.chkActiveState3.Text = "激活"
		Me.chkActiveState3.UseVisualStyleBackColor = False
		'
		'chkActiveState2
		'
		Me.chkActiveState2.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState2.Checked = True
		Me.chkActiveState2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState2.Enabled = False
		Me.chkActiveState2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState2.Location = New System.Drawing.Point(421, 266)
		Me.chkActiveState2.Name = "chkActiveState2"
		Me.chkActiveState2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState2.Size = New System.Drawing.Size(54, 19)
		Me.chkActiveState2.TabIndex = 268
		Me.chkActiveState2.Text = "激活"
		Me.chkActiveState2.UseVisualStyleBackColor = False
		'
		'chkActiveState1
		'
		Me.chkActiveState1.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState1.Checked = True
		Me.chkActiveState1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState1.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState1.Enabled = False
		Me.chkActiveState1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState1.Location = New System.Drawing.Point(421, 239)
		Me.chkActiveState1.Name = "chkActiveState1"
		Me.chkActiveState1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState1.Size = New System.Drawing.Size(54, 19)
		Me.chkActiveState1.TabIndex = 267
		Me.chkActiveState1.Text = "激活"
		Me.chkActiveState1.UseVisualStyleBackColor = False
		'
		'butWrite7
		'
		Me.butWrite7.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite7.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite7.Enabled = False
		Me.butWrite7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite7.Location = New System.Drawing.Point(353, 394)
		Me.butWrite7.Name = "butWrite7"
		Me.butWrite7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite7.Size = New System.Drawing.Size(60, 22)
		Me.butWrite7.TabIndex = 266
		Me.butWrite7.Text = "写入"
		Me.butWrite7.UseVisualStyleBackColor = False
		'
		'butWrite6
		'
		Me.butWrite6.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite6.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite6.Enabled = False
		Me.butWrite6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite6.Location = New System.Drawing.Point(353, 368)
		Me.butWrite6.Name = "butWrite6"
		Me.butWrite6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite6.Size = New System.Drawing.Size(60, 22)
		Me.butWrite6.TabIndex = 265
		Me.butWrite6.Text = "写入"
		Me.butWrite6.UseVisualStyleBackColor = False
		'
		'butWrite5
		'
		Me.butWrite5.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite5.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite5.Enabled = False
		Me.butWrite5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite5.Location = New System.Drawing.Point(353, 342)
		Me.butWrite5.Name = "butWrite5"
		Me.butWrite5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite5.Size = New System.Drawing.Size(60, 22)
		Me.butWrite5.TabIndex = 264
		Me.butWrite5.Text = "写入"
		Me.butWrite5.UseVisualStyleBackColor = False
		'
		'butWrite4
		'
		Me.butWrite4.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite4.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite4.Enabled = False
		Me.butWrite4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite4.Location = New System.Drawing.Point(353, 316)
		Me.butWrite4.Name = "butWrite4"
		Me.butWrite4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite4.Size = New System.Drawing.Size(60, 22)
		Me.butWrite4.TabIndex = 263
		Me.butWrite4.Text = "写入"
		Me.butWrite4.UseVisualStyleBackColor = False
		'
		'butWrite3
		'
		Me.butWrite3.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite3.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite3.Enabled = False
		Me.butWrite3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite3.Location = New System.Drawing.Point(353, 290)
		Me.butWrite3.Name = "butWrite3"
		Me.butWrite3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite3.Size = New System.Drawing.Size(60, 22)
		Me.butWrite3.TabIndex = 262
		Me.butWrite3.Text = "写入"
		Me.butWrite3.UseVisualStyleBackColor = False
		'
		'butWrite2
		'
		Me.butWrite2.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite2.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite2.Enabled = False
		Me.butWrite2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite2.Location = New System.Drawing.Point(353, 264)
		Me.butWrite2.Name = "butWrite2"
		Me.butWrite2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite2.Size = New System.Drawing.Size(60, 22)
		Me.butWrite2.TabIndex = 261
		Me.butWrite2.Text = "写入"
		Me.butWrite2.UseVisualStyleBackColor = False
		'
		'butWrite1
		'
		Me.butWrite1.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite1.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite1.Enabled = False
		Me.butWrite1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite1.Location = New System.Drawing.Point(353, 238)
		Me.butWrite1.Name = "butWrite1"
		Me.butWrite1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite1.Size = New System.Drawing.Size(60, 22)
		Me.butWrite1.TabIndex = 260
		Me.butWrite1.Text = "写入"
		Me.butWrite1.UseVisualStyleBackColor = False
		'
		'txtValueToWrite7
		'
		Me.txtValueToWrite7.AcceptsReturn = True
		Me.txtValueToWrite7.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite7.Enabled = False
		Me.txtValueToWrite7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite7.Location = New System.Drawing.Point(260, 394)
		Me.txtValueToWrite7.MaxLength = 0
		Me.txtValueToWrite7.Name = "txtValueToWrite7"
		Me.txtValueToWrite7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite7.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite7.TabIndex = 259
		Me.txtValueToWrite7.Text = "0"
		'
		'txtValueToWrite6
		'
		Me.txtValueToWrite6.AcceptsReturn = True
		Me.txtValueToWrite6.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite6.Enabled = False
		Me.txtValueToWrite6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite6.Location = New System.Drawing.Point(260, 369)
		Me.txtValueToWrite6.MaxLength = 0
		Me.txtValueToWrite6.Name = "txtValueToWrite6"
		Me.txtValueToWrite6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite6.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite6.TabIndex = 258
		Me.txtValueToWrite6.Text = "0"
		'
		'txtValueToWrite5
		'
		Me.txtValueToWrite5.AcceptsReturn = True
		Me.txtValueToWrite5.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite5.Enabled = False
		Me.txtValueToWrite5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite5.Location = New System.Drawing.Point(260, 343)
		Me.txtValueToWrite5.MaxLength = 0
		Me.txtValueToWrite5.Name = "txtValueToWrite5"
		Me.txtValueToWrite5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite5.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite5.TabIndex = 257
		Me.txtValueToWrite5.Text = "0"
		'
		'txtValueToWrite4
		'
		Me.txtValueToWrite4.AcceptsReturn = True
		Me.txtValueToWrite4.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite4.Enabled = False
		Me.txtValueToWrite4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite4.Location = New System.Drawing.Point(260, 317)
		Me.txtValueToWrite4.MaxLength = 0
		Me.txtValueToWrite4.Name = "txtValueToWrite4"
		Me.txtValueToWrite4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite4.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite4.TabIndex = 256
		Me.txtValueToWrite4.Text = "0"
		'
		'txtValueToWrite3
		'
		Me.txtValueToWrite3.AcceptsReturn = True
		Me.txtValueToWrite3.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite3.Enabled = False
		Me.txtValueToWrite3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite3.Location = New System.Drawing.Point(260, 291)
		Me.txtValueToWrite3.MaxLength = 0
		Me.txtValueToWrite3.Name = "txtValueToWrite3"
		Me.txtValueToWrite3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite3.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite3.TabIndex = 255
		Me.txtValueToWrite3.Text = "0"
		'
		'txtValueToWrite2
		'
		Me.txtValueToWrite2.AcceptsReturn = True
		Me.txtValueToWrite2.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite2.Enabled = False
		Me.txtValueToWrite2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite2.Location = New System.Drawing.Point(260, 265)
		Me.txtValueToWrite2.MaxLength = 0
		Me.txtValueToWrite2.Name = "txtValueToWrite2"
		Me.txtValueToWrite2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite2.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite2.TabIndex = 254
		Me.txtValueToWrite2.Text = "0"
		'
		'txtValueToWrite1
		'
		Me.txtValueToWrite1.AcceptsReturn = True
		Me.txtValueToWrite1.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite1.Enabled = False
		Me.txtValueToWrite1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite1.Location = New System.Drawing.Point(260, 239)
		Me.txtValueToWrite1.MaxLength = 0
		Me.txtValueToWrite1.Name = "txtValueToWrite1"
		Me.txtValueToWrite1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite1.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite1.TabIndex = 253
		Me.txtValueToWrite1.Text = "0"
		'
		'txtQuality7
		'
		Me.txtQuality7.AcceptsReturn = True
		Me.txtQuality7.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality7.Location = New System.Drawing.Point(559, 393)
		Me.txtQuality7.MaxLength = 0
		Me.txtQuality7.Name = "txtQuality7"
		Me.txtQuality7.ReadOnly = True
		Me.txtQuality7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality7.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality7.TabIndex = 252
		'
		'txtQuality6
		'
		Me.txtQuality6.AcceptsReturn = True
		Me.txtQuality6.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality6.Location = New System.Drawing.Point(559, 368)
		Me.txtQuality6.MaxLength = 0
		Me.txtQuality6.Name = "txtQuality6"
		Me.txtQuality6.ReadOnly = True
		Me.txtQuality6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality6.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality6.TabIndex = 251
		'
		'txtQuality5
		'
		Me.txtQuality5.AcceptsReturn = True
		Me.txtQuality5.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality5.Location = New System.Drawing.Point(559, 342)
		Me.txtQuality5.MaxLength = 0
		Me.txtQuality5.Name = "txtQuality5"
		Me.txtQuality5.ReadOnly = True
		Me.txtQuality5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality5.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality5.TabIndex = 250
		'
		'txtQuality4
		'
		Me.txtQuality4.AcceptsReturn = True
		Me.txtQuality4.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality4.Location = New System.Drawing.Point(559, 316)
		Me.txtQuality4.MaxLength = 0
		Me.txtQuality4.Name = "txtQuality4"
		Me.txtQuality4.ReadOnly = True
		Me.txtQuality4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality4.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality4.TabIndex = 249
		'
		'txtQuality3
		'
		Me.txtQuality3.AcceptsReturn = True
		Me.txtQuality3.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality3.Location = New System.Drawing.Point(559, 290)
		Me.txtQuality3.MaxLength = 0
		Me.txtQuality3.Name = "txtQuality3"
		Me.txtQuality3.ReadOnly = True
		Me.txtQuality3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality3.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality3.TabIndex = 248
		'
		'txtQuality2
		'
		Me.txtQuality2.AcceptsReturn = True
		Me.txtQuality2.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality2.Location = New System.Drawing.Point(559, 264)
		Me.txtQuality2.MaxLength = 0
		Me.txtQuality2.Name = "txtQuality2"
		Me.txtQuality2.ReadOnly = True
		Me.txtQuality2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality2.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality2.TabIndex = 247
		'
		'txtQuality1
		'
		Me.txtQuality1.AcceptsReturn = True
		Me.txtQuality1.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality1.Location = New System.Drawing.Point(559, 238)
		Me.txtQuality1.MaxLength = 0
		Me.txtQuality1.Name = "txtQuality1"
		Me.txtQuality1.ReadOnly = True
		Me.txtQuality1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality1.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality1.TabIndex = 246
		'
		'txtValue7
		'
		Me.txtValue7.AcceptsReturn = True
		Me.txtValue7.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue7.Location = New System.Drawing.Point(169, 393)
		Me.txtValue7.MaxLength = 0
		Me.txtValue7.Name = "txtValue7"
		Me.txtValue7.ReadOnly = True
		Me.txtValue7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue7.Size = New System.Drawing.Size(80, 22)
		Me.txtValue7.TabIndex = 245
		'
		'txtValue6
		'
		Me.txtValue6.AcceptsReturn = True
		Me.txtValue6.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue6.Location = New System.Drawing.Point(169, 368)
		Me.txtValue6.MaxLength = 0
		Me.txtValue6.Name = "txtValue6"
		Me.txtValue6.ReadOnly = True
		Me.txtValue6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue6.Size = New System.Drawing.Size(80, 22)
		Me.txtValue6.TabIndex = 244
		'
		'txtValue5
		'
		Me.txtValue5.AcceptsReturn = True
		Me.txtValue5.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue5.Location = New System.Drawing.Point(169, 342)
		Me.txtValue5.MaxLength = 0
		Me.txtValue5.Name = "txtValue5"
		Me.txtValue5.ReadOnly = True
		Me.txtValue5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue5.Size = New System.Drawing.Size(80, 22)
		Me.txtValue5.TabIndex = 243
		'
		'txtValue4
		'
		Me.txtValue4.AcceptsReturn = True
		Me.txtValue4.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue4.Location = New System.Drawing.Point(169, 316)
		Me.txtValue4.MaxLength = 0
		Me.txtValue4.Name = "txtValue4"
		Me.txtValue4.ReadOnly = True
		Me.txtValue4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue4.Size = New System.Drawing.Size(80, 22)
		Me.txtValue4.TabIndex = 242
		'
		'txtValue3
		'
		Me.txtValue3.AcceptsReturn = True
		Me.txtValue3.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue3.Location = New System.Drawing.Point(169, 290)
		Me.txtValue3.MaxLength = 0
		Me.txtValue3.Name = "txtValue3"
		Me.txtValue3.ReadOnly = True
		Me.txtValue3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue3.Size = New System.Drawing.Size(80, 22)
		Me.txtValue3.TabIndex = 241
		'
		'txtValue2
		'
		Me.txtValue2.AcceptsReturn = True
		Me.txtValue2.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue2.Location = New System.Drawing.Point(169, 264)
		Me.txtValue2.MaxLength = 0
		Me.txtValue2.Name = "txtValue2"
		Me.txtValue2.ReadOnly = True
		Me.txtValue2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue2.Size = New System.Drawing.Size(80, 22)
		Me.txtValue2.TabIndex = 240
		'
		'txtValue1
		'
		Me.txtValue1.AcceptsReturn = True
		Me.txtValue1.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue1.Location = New System.Drawing.Point(169, 238)
		Me.txtValue1.MaxLength = 0
		Me.txtValue1.Name = "txtValue1"
		Me.txtValue1.ReadOnly = True
		Me.txtValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue1.Size = New System.Drawing.Size(80, 22)
		Me.txtValue1.TabIndex = 239
		'
		'butAddItems
		'
		Me.butAddItems.BackColor = System.Drawing.SystemColors.Control
		Me.butAddItems.Cursor = System.Windows.Forms.Cursors.Default
		Me.butAddItems.Enabled = False
		Me.butAddItems.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butAddItems.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butAddItems.Location = New System.Drawing.Point(647, 334)
		Me.butAddItems.Name = "butAddItems"
		Me.butAddItems.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butAddItems.Size = New System.Drawing.Size(98, 28)
		Me.butAddItems.TabIndex = 238
		Me.butAddItems.Text = "添加标签"
		Me.butAddItems.UseVisualStyleBackColor = False
		'
		'txtTagName7
		'
		Me.txtTagName7.AcceptsReturn = True
		Me.txtTagName7.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName7.Enabled = False
		Me.txtTagName7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName7.Location = New System.Drawing.Point(11, 393)
		Me.txtTagName7.MaxLength = 0
		Me.txtTagName7.Name = "txtTagName7"
		Me.txtTagName7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName7.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName7.TabIndex = 237
		Me.txtTagName7.Text = "PLC1.HR104"
		'
		'txtTagName6
		'
		Me.txtTagName6.AcceptsReturn = True
		Me.txtTagName6.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName6.Enabled = False
		Me.txtTagName6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName6.Location = New System.Drawing.Point(11, 368)
		Me.txtTagName6.MaxLength = 0
		Me.txtTagName6.Name = "txtTagName6"
		Me.txtTagName6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName6.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName6.TabIndex = 236
		Me.txtTagName6.Text = "PLC1.HR102"
		'
		'txtTagName5
		'
		Me.txtTagName5.AcceptsReturn = True
		Me.txtTagName5.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName5.Enabled = False
		Me.txtTagName5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName5.Location = New System.Drawing.Point(11, 342)
		Me.txtTagName5.MaxLength = 0
		Me.txtTagName5.Name = "txtTagName5"
		Me.txtTagName5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName5.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName5.TabIndex = 235
		Me.txtTagName5.Text = "PLC1.HR101"
		'
		'txtTagName4
		'
		Me.txtTagName4.AcceptsReturn = True
		Me.txtTagName4.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName4.Enabled = False
		Me.txtTagName4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName4.Location = New System.Drawing.Point(11, 316)
		Me.txtTagName4.MaxLength = 0
		Me.txtTagName4.Name = "txtTagName4"
		Me.txtTagName4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName4.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName4.TabIndex = 234
		Me.txtTagName4.Text = "PLC1.HR100"
		'
		'txtTagName3
		'
		Me.txtTagName3.AcceptsReturn = True
		Me.txtTagName3.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName3.Enabled = False
		Me.txtTagName3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName3.Location = New System.Drawing.Point(11, 290)
		Me.txtTagName3.MaxLength = 0
		Me.txtTagName3.Name = "txtTagName3"
		Me.txtTagName3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName3.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName3.TabIndex = 233
		Me.txtTagName3.Text = "PLC1.HR4"
		'
		'txtTagName2
		'
		Me.txtTagName2.AcceptsReturn = True
		Me.txtTagName2.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName2.Enabled = False
		Me.txtTagName2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName2.Location = New System.Drawing.Point(11, 264)
		Me.txtTagName2.MaxLength = 0
		Me.txtTagName2.Name = "txtTagName2"
		Me.txtTagName2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName2.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName2.TabIndex = 232
		Me.txtTagName2.Text = "PLC1.HR2"
		'
		'txtTagName1
		'
		Me.txtTagName1.AcceptsReturn = True
		Me.txtTagName1.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName1.Enabled = False
		Me.txtTagName1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName1.Location = New System.Drawing.Point(11, 238)
		Me.txtTagName1.MaxLength = 0
		Me.txtTagName1.Name = "txtTagName1"
		Me.txtTagName1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName1.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName1.TabIndex = 231
		Me.txtTagName1.Text = "PLC1.HR1"
		'
		'txtTagName0
		'
		Me.txtTagName0.AcceptsReturn = True
		Me.txtTagName0.BackColor = System.Drawing.SystemColors.Window
		Me.txtTagName0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName0.Enabled = False
		Me.txtTagName0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtTagName0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName0.Location = New System.Drawing.Point(11, 213)
		Me.txtTagName0.MaxLength = 0
		Me.txtTagName0.Name = "txtTagName0"
		Me.txtTagName0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName0.Size = New System.Drawing.Size(148, 22)
		Me.txtTagName0.TabIndex = 230
		Me.txtTagName0.Text = "PLC1.HR0"
		'
		'butRemoveItems
		'
		Me.butRemoveItems.BackColor = System.Drawing.SystemColors.Control
		Me.butRemoveItems.Cursor = System.Windows.Forms.Cursors.Default
		Me.butRemoveItems.Enabled = False
		Me.butRemoveItems.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butRemoveItems.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butRemoveItems.Location = New System.Drawing.Point(647, 386)
		Me.butRemoveItems.Name = "butRemoveItems"
		Me.butRemoveItems.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butRemoveItems.Size = New System.Drawing.Size(98, 28)
		Me.butRemoveItems.TabIndex = 93
		Me.butRemoveItems.Text = "移除标签"
		Me.butRemoveItems.UseVisualStyleBackColor = False
		'
		'butSyncRead0
		'
		Me.butSyncRead0.BackColor = System.Drawing.SystemColors.Control
		Me.butSyncRead0.Cursor = System.Windows.Forms.Cursors.Default
		Me.butSyncRead0.Enabled = False
		Me.butSyncRead0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butSyncRead0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butSyncRead0.Location = New System.Drawing.Point(490, 212)
		Me.butSyncRead0.Name = "butSyncRead0"
		Me.butSyncRead0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butSyncRead0.Size = New System.Drawing.Size(60, 22)
		Me.butSyncRead0.TabIndex = 83
		Me.butSyncRead0.Text = "同步读"
		Me.butSyncRead0.UseVisualStyleBackColor = False
		'
		'chkActiveState0
		'
		Me.chkActiveState0.BackColor = System.Drawing.SystemColors.Control
		Me.chkActiveState0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActiveState0.Checked = True
		Me.chkActiveState0.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActiveState0.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActiveState0.Enabled = False
		Me.chkActiveState0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkActiveState0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActiveState0.Location = New System.Drawing.Point(421, 213)
		Me.chkActiveState0.Name = "chkActiveState0"
		Me.chkActiveState0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActiveState0.Size = New System.Drawing.Size(54, 18)
		Me.chkActiveState0.TabIndex = 64
		Me.chkActiveState0.Text = "激活"
		Me.chkActiveState0.UseVisualStyleBackColor = False
		'
		'butWrite0
		'
		Me.butWrite0.BackColor = System.Drawing.SystemColors.Control
		Me.butWrite0.Cursor = System.Windows.Forms.Cursors.Default
		Me.butWrite0.Enabled = False
		Me.butWrite0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butWrite0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butWrite0.Location = New System.Drawing.Point(353, 212)
		Me.butWrite0.Name = "butWrite0"
		Me.butWrite0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butWrite0.Size = New System.Drawing.Size(60, 22)
		Me.butWrite0.TabIndex = 63
		Me.butWrite0.Text = "写入"
		Me.butWrite0.UseVisualStyleBackColor = False
		'
		'txtValueToWrite0
		'
		Me.txtValueToWrite0.AcceptsReturn = True
		Me.txtValueToWrite0.BackColor = System.Drawing.SystemColors.Window
		Me.txtValueToWrite0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValueToWrite0.Enabled = False
		Me.txtValueToWrite0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValueToWrite0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValueToWrite0.Location = New System.Drawing.Point(261, 213)
		Me.txtValueToWrite0.MaxLength = 0
		Me.txtValueToWrite0.Name = "txtValueToWrite0"
		Me.txtValueToWrite0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValueToWrite0.Size = New System.Drawing.Size(80, 22)
		Me.txtValueToWrite0.TabIndex = 52
		Me.txtValueToWrite0.Text = "0"
		'
		'txtQuality0
		'
		Me.txtQuality0.AcceptsReturn = True
		Me.txtQuality0.BackColor = System.Drawing.SystemColors.Window
		Me.txtQuality0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQuality0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtQuality0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQuality0.Location = New System.Drawing.Point(560, 212)
		Me.txtQuality0.MaxLength = 0
		Me.txtQuality0.Name = "txtQuality0"
		Me.txtQuality0.ReadOnly = True
		Me.txtQuality0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQuality0.Size = New System.Drawing.Size(68, 22)
		Me.txtQuality0.TabIndex = 41
		'
		'txtValue0
		'
		Me.txtValue0.AcceptsReturn = True
		Me.txtValue0.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue0.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtValue0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue0.Location = New System.Drawing.Point(170, 212)
		Me.txtValue0.MaxLength = 0
		Me.txtValue0.Name = "txtValue0"
		Me.txtValue0.ReadOnly = True
		Me.txtValue0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue0.Size = New System.Drawing.Size(80, 22)
		Me.txtValue0.TabIndex = 30
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(261, 192)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(80, 18)
		Me.Label9.TabIndex = 62
		Me.Label9.Text = "写入值："
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(560, 192)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(76, 18)
		Me.Label8.TabIndex = 51
		Me.Label8.Text = "质量状况:"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(170, 192)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(79, 18)
		Me.Label7.TabIndex = 40
		Me.Label7.Text = "当前值："
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(12, 192)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(145, 18)
		Me.Label4.TabIndex = 29
		Me.Label4.Text = "标签(Tag/Item)名称:"
		'
		'txtServerName
		'
		Me.txtServerName.AcceptsReturn = True
		Me.txtServerName.BackColor = System.Drawing.SystemColors.Window
		Me.txtServerName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtServerName.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtServerName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtServerName.Location = New System.Drawing.Point(109, 96)
		Me.txtServerName.MaxLength = 0
		Me.txtServerName.Name = "txtServerName"
		Me.txtServerName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtServerName.Size = New System.Drawing.Size(171, 22)
		Me.txtServerName.TabIndex = 182
		Me.txtServerName.Text = "从列表中选择服务器"
		'
		'lstOPCServer
		'
		Me.lstOPCServer.BackColor = System.Drawing.SystemColors.Window
		Me.lstOPCServer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstOPCServer.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.lstOPCServer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstOPCServer.Location = New System.Drawing.Point(14, 27)
		Me.lstOPCServer.Name = "lstOPCServer"
		Me.lstOPCServer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstOPCServer.Size = New System.Drawing.Size(266, 56)
		Me.lstOPCServer.TabIndex = 180
		'
		'butServerConnect
		'
		Me.butServerConnect.BackColor = System.Drawing.SystemColors.Control
		Me.butServerConnect.Cursor = System.Windows.Forms.Cursors.Default
		Me.butServerConnect.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butServerConnect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butServerConnect.Location = New System.Drawing.Point(647, 86)
		Me.butServerConnect.Name = "butServerConnect"
		Me.butServerConnect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butServerConnect.Size = New System.Drawing.Size(98, 28)
		Me.butServerConnect.TabIndex = 178
		Me.butServerConnect.Text = "连接服务器"
		Me.butServerConnect.UseVisualStyleBackColor = False
		'
		'OPCGroupFrame
		'
		Me.OPCGroupFrame.BackColor = System.Drawing.SystemColors.Control
		Me.OPCGroupFrame.Controls.Add(Me.chkGroupActive)
		Me.OPCGroupFrame.Controls.Add(Me.txtDeadBand)
		Me.OPCGroupFrame.Controls.Add(Me.txtUpdateRate)
		Me.OPCGroupFrame.Controls.Add(Me.txtGroupName)
		Me.OPCGroupFrame.Controls.Add(Me.Label6)
		Me.OPCGroupFrame.Controls.Add(Me.Label5)
		Me.OPCGroupFrame.Controls.Add(Me.Label1)
		Me.OPCGroupFrame.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.OPCGroupFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OPCGroupFrame.Location = New System.Drawing.Point(329, 12)
		Me.OPCGroupFrame.Name = "OPCGroupFrame"
		Me.OPCGroupFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OPCGroupFrame.Size = New System.Drawing.Size(298, 170)
		Me.OPCGroupFrame.TabIndex = 184
		Me.OPCGroupFrame.TabStop = False
		Me.OPCGroupFrame.Text = "添加组(Group)到 OPC Server"
		'
		'chkGroupActive
		'
		Me.chkGroupActive.BackColor = System.Drawing.SystemColors.Control
		Me.chkGroupActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkGroupActive.Checked = True
		Me.chkGroupActive.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkGroupActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkGroupActive.Enabled = False
		Me.chkGroupActive.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.chkGroupActive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkGroupActive.Location = New System.Drawing.Point(171, 132)
		Me.chkGroupActive.Name = "chkGroupActive"
		Me.chkGroupActive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkGroupActive.Size = New System.Drawing.Size(108, 26)
		Me.chkGroupActive.TabIndex = 14
		Me.chkGroupActive.Text = "激活该组"
		Me.chkGroupActive.UseVisualStyleBackColor = False
		'
		'txtDeadBand
		'
		Me.txtDeadBand.AcceptsReturn = True
		Me.txtDeadBand.BackColor = System.Drawing.SystemColors.Window
		Me.txtDeadBand.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDeadBand.Enabled = False
		Me.txtDeadBand.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtDeadBand.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDeadBand.Location = New System.Drawing.Point(176, 95)
		Me.txtDeadBand.MaxLength = 0
		Me.txtDeadBand.Name = "txtDeadBand"
		Me.txtDeadBand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDeadBand.Size = New System.Drawing.Size(103, 22)
		Me.txtDeadBand.TabIndex = 13
		Me.txtDeadBand.Text = "0"
		'
		'txtUpdateRate
		'
		Me.txtUpdateRate.AcceptsReturn = True
		Me.txtUpdateRate.BackColor = System.Drawing.SystemColors.Window
		Me.txtUpdateRate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdateRate.Enabled = False
		Me.txtUpdateRate.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtUpdateRate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdateRate.Location = New System.Drawing.Point(176, 61)
		Me.txtUpdateRate.MaxLength = 0
		Me.txtUpdateRate.Name = "txtUpdateRate"
		Me.txtUpdateRate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdateRate.Size = New System.Drawing.Size(103, 22)
		Me.txtUpdateRate.TabIndex = 11
		Me.txtUpdateRate.Text = "10"
		'
		'txtGroupName
		'
		Me.txtGroupName.AcceptsReturn = True
		Me.txtGroupName.BackColor = System.Drawing.SystemColors.Window
		Me.txtGroupName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGroupName.Enabled = False
		Me.txtGroupName.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtGroupName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGroupName.Location = New System.Drawing.Point(144, 28)
		Me.txtGroupName.MaxLength = 0
		Me.txtGroupName.Name = "txtGroupName"
		Me.txtGroupName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGroupName.Size = New System.Drawing.Size(136, 22)
		Me.txtGroupName.TabIndex = 9
		Me.txtGroupName.Text = "PLC1"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(19, 96)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(151, 19)
		Me.Label6.TabIndex = 12
		Me.Label6.Text = "无作用区(Deadband %):"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(19, 64)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(116, 18)
		Me.Label5.TabIndex = 10
		Me.Label5.Text = "更新速率(ms):"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(19, 29)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(98, 19)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "组别名称:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'butRemoveGroup
		'
		Me.butRemoveGroup.BackColor = System.Drawing.SystemColors.Control
		Me.butRemoveGroup.Cursor = System.Windows.Forms.Cursors.Default
		Me.butRemoveGroup.Enabled = False
		Me.butRemoveGroup.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butRemoveGroup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butRemoveGroup.Location = New System.Drawing.Point(647, 259)
		Me.butRemoveGroup.Name = "butRemoveGroup"
		Me.butRemoveGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butRemoveGroup.Size = New System.Drawing.Size(98, 28)
		Me.butRemoveGroup.TabIndex = 16
		Me.butRemoveGroup.Text = "组移除"
		Me.butRemoveGroup.UseVisualStyleBackColor = False
		'
		'butAddGroup
		'
		Me.butAddGroup.BackColor = System.Drawing.SystemColors.Control
		Me.butAddGroup.Cursor = System.Windows.Forms.Cursors.Default
		Me.butAddGroup.Enabled = False
		Me.butAddGroup.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butAddGroup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butAddGroup.Location = New System.Drawing.Point(647, 208)
		Me.butAddGroup.Name = "butAddGroup"
		Me.butAddGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butAddGroup.Size = New System.Drawing.Size(98, 28)
		Me.butAddGroup.TabIndex = 15
		Me.butAddGroup.Text = "组添加"
		Me.butAddGroup.UseVisualStyleBackColor = False
		'
		'ExitExample
		'
		Me.ExitExample.BackColor = System.Drawing.SystemColors.Control
		Me.ExitExample.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExitExample.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.ExitExample.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExitExample.Location = New System.Drawing.Point(647, 19)
		Me.ExitExample.Name = "ExitExample"
		Me.ExitExample.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExitExample.Size = New System.Drawing.Size(98, 28)
		Me.ExitExample.TabIndex = 183
		Me.ExitExample.Text = "关闭退出"
		Me.ExitExample.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.txtServerName)
		Me.Frame1.Controls.Add(Me.txtNodeName)
		Me.Frame1.Controls.Add(Me.lstOPCServer)
		Me.Frame1.Controls.Add(Me.lblOPCNodeName)
		Me.Frame1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(12, 12)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(298, 170)
		Me.Frame1.TabIndex = 181
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "连接/断开 OPC Servers"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(13, 97)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(92, 19)
		Me.Label2.TabIndex = 183
		Me.Label2.Text = "OPC Server："
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtNodeName
		'
		Me.txtNodeName.AcceptsReturn = True
		Me.txtNodeName.BackColor = System.Drawing.SystemColors.Window
		Me.txtNodeName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNodeName.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.txtNodeName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNodeName.Location = New System.Drawing.Point(109, 131)
		Me.txtNodeName.MaxLength = 0
		Me.txtNodeName.Name = "txtNodeName"
		Me.txtNodeName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNodeName.Size = New System.Drawing.Size(171, 22)
		Me.txtNodeName.TabIndex = 94
		'
		'lblOPCNodeName
		'
		Me.lblOPCNodeName.BackColor = System.Drawing.SystemColors.Control
		Me.lblOPCNodeName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOPCNodeName.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.lblOPCNodeName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPCNodeName.Location = New System.Drawing.Point(11, 131)
		Me.lblOPCNodeName.Name = "lblOPCNodeName"
		Me.lblOPCNodeName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPCNodeName.Size = New System.Drawing.Size(92, 19)
		Me.lblOPCNodeName.TabIndex = 95
		Me.lblOPCNodeName.Text = "计算机名称："
		Me.lblOPCNodeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'butDisconnectServer
		'
		Me.butDisconnectServer.BackColor = System.Drawing.SystemColors.Control
		Me.butDisconnectServer.Cursor = System.Windows.Forms.Cursors.Default
		Me.butDisconnectServer.Enabled = False
		Me.butDisconnectServer.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.butDisconnectServer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.butDisconnectServer.Location = New System.Drawing.Point(647, 135)
		Me.butDisconnectServer.Name = "butDisconnectServer"
		Me.butDisconnectServer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.butDisconnectServer.Size = New System.Drawing.Size(98, 28)
		Me.butDisconnectServer.TabIndex = 6
		Me.butDisconnectServer.Text = "断开连接"
		Me.butDisconnectServer.UseVisualStyleBackColor = False
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(757, 429)
		Me.Controls.Add(Me.butSyncRead7)
		Me.Controls.Add(Me.butRemoveGroup)
		Me.Controls.Add(Me.butSyncRead6)
		Me.Controls.Add(Me.OPCGroupFrame)
		Me.Controls.Add(Me.butSyncRead5)
		Me.Controls.Add(Me.butAddGroup)
		Me.Controls.Add(Me.butSyncRead4)
		Me.Controls.Add(Me.ExitExample)
		Me.Controls.Add(Me.butSyncRead3)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.butSyncRead2)
		Me.Controls.Add(Me.butSyncRead1)
		Me.Controls.Add(Me.butDisconnectServer)
		Me.Controls.Add(Me.chkActiveState7)
		Me.Controls.Add(Me.butServerConnect)
		Me.Controls.Add(Me.chkActiveState6)
		Me.Controls.Add(Me.butAddItems)
		Me.Controls.Add(Me.chkActiveState5)
		Me.Controls.Add(Me.butRemoveItems)
		Me.Controls.Add(Me.chkActiveState4)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.chkActiveState3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.chkActiveState2)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.chkActiveState1)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.butWrite7)
		Me.Controls.Add(Me.txtValue0)
		Me.Controls.Add(Me.butWrite6)
		Me.Controls.Add(Me.txtQuality0)
		Me.Controls.Add(Me.butWrite5)
		Me.Controls.Add(Me.txtValueToWrite0)
		Me.Controls.Add(Me.butWrite4)
		Me.Controls.Add(Me.butWrite0)
		Me.Controls.Add(Me.butWrite3)
		Me.Controls.Add(Me.chkActiveState0)
		Me.Controls.Add(Me.butWrite2)
		Me.Controls.Add(Me.butSyncRead0)
		Me.Controls.Add(Me.butWrite1)
		Me.Controls.Add(Me.txtTagName0)
		Me.Controls.Add(Me.txtValueToWrite7)
		Me.Controls.Add(Me.txtTagName1)
		Me.Controls.Add(Me.txtValueToWrite6)
		Me.Controls.Add(Me.txtTagName2)
		Me.Controls.Add(Me.txtValueToWrite5)
		Me.Controls.Add(Me.txtTagName3)
		Me.Controls.Add(Me.txtValueToWrite4)
		Me.Controls.Add(Me.txtTagName4)
		Me.Controls.Add(Me.txtValueToWrite3)
		Me.Controls.Add(Me.txtTagName5)
		Me.Controls.Add(Me.txtValueToWrite2)
		Me.Controls.Add(Me.txtTagName6)
		Me.Controls.Add(Me.txtValueToWrite1)
		Me.Controls.Add(Me.txtTagName7)
		Me.Controls.Add(Me.txtQuality7)
		Me.Controls.Add(Me.txtValue1)
		Me.Controls.Add(Me.txtQuality6)
		Me.Controls.Add(Me.txtValue2)
		Me.Controls.Add(Me.txtQuality5)
		Me.Controls.Add(Me.txtValue3)
		Me.Controls.Add(Me.txtQuality4)
		Me.Controls.Add(Me.txtValue4)
		Me.Controls.Add(Me.txtQuality3)
		Me.Controls.Add(Me.txtValue5)
		Me.Controls.Add(Me.txtQuality2)
		Me.Controls.Add(Me.txtValue6)
		Me.Controls.Add(Me.txtQuality1)
		Me.Controls.Add(Me.txtValue7)
		Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "Form1"
		Me.Text = "Easy OPC Client"
		Me.OPCGroupFrame.ResumeLayout(False)
		Me.OPCGroupFrame.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class

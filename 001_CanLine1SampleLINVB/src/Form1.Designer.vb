<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.cmbTx_SumType = New System.Windows.Forms.ComboBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.txbTx_ID = New System.Windows.Forms.TextBox()
        Me.txbTx_DLC = New System.Windows.Forms.TextBox()
        Me.txbTx_D0 = New System.Windows.Forms.TextBox()
        Me.txbTx_D1 = New System.Windows.Forms.TextBox()
        Me.txbTx_D2 = New System.Windows.Forms.TextBox()
        Me.txbTx_D3 = New System.Windows.Forms.TextBox()
        Me.txbTx_D4 = New System.Windows.Forms.TextBox()
        Me.txbTx_D5 = New System.Windows.Forms.TextBox()
        Me.txbTx_D6 = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.txbTx_D7 = New System.Windows.Forms.TextBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.button3 = New System.Windows.Forms.Button()
        Me.txbLinStatus = New System.Windows.Forms.TextBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.txbTxCount = New System.Windows.Forms.TextBox()
        Me.label31 = New System.Windows.Forms.Label()
        Me.label25 = New System.Windows.Forms.Label()
        Me.label35 = New System.Windows.Forms.Label()
        Me.label36 = New System.Windows.Forms.Label()
        Me.label28 = New System.Windows.Forms.Label()
        Me.label29 = New System.Windows.Forms.Label()
        Me.label37 = New System.Windows.Forms.Label()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblCycTx_Time = New System.Windows.Forms.Label()
        Me.rdoSlave1 = New System.Windows.Forms.RadioButton()
        Me.rdoMaster1 = New System.Windows.Forms.RadioButton()
        Me.txbCycTx_Time = New System.Windows.Forms.TextBox()
        Me.button4 = New System.Windows.Forms.Button()
        Me.label30 = New System.Windows.Forms.Label()
        Me.cmbCycTx_BoxNo = New System.Windows.Forms.ComboBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label20 = New System.Windows.Forms.Label()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label23 = New System.Windows.Forms.Label()
        Me.label24 = New System.Windows.Forms.Label()
        Me.label26 = New System.Windows.Forms.Label()
        Me.label27 = New System.Windows.Forms.Label()
        Me.txbCycTx_ID = New System.Windows.Forms.TextBox()
        Me.txbCycTx_DLC = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D0 = New System.Windows.Forms.TextBox()
        Me.cmbCycTx_SumType = New System.Windows.Forms.ComboBox()
        Me.txbCycTx_D1 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D7 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D2 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D6 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D3 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D5 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D4 = New System.Windows.Forms.TextBox()
        Me.button6 = New System.Windows.Forms.Button()
        Me.label32 = New System.Windows.Forms.Label()
        Me.label33 = New System.Windows.Forms.Label()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label38 = New System.Windows.Forms.Label()
        Me.txbRx_D6 = New System.Windows.Forms.TextBox()
        Me.label39 = New System.Windows.Forms.Label()
        Me.label40 = New System.Windows.Forms.Label()
        Me.label41 = New System.Windows.Forms.Label()
        Me.txbTxCmp_Stat = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.txbTxCmp_D7 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D6 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D5 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D4 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D3 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D2 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D1 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D0 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_DLC = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_ID = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.txbRxCount = New System.Windows.Forms.TextBox()
        Me.txbRx_Stat = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.txbRx_D7 = New System.Windows.Forms.TextBox()
        Me.txbRx_D5 = New System.Windows.Forms.TextBox()
        Me.txbRx_D4 = New System.Windows.Forms.TextBox()
        Me.txbRx_D3 = New System.Windows.Forms.TextBox()
        Me.txbRx_D2 = New System.Windows.Forms.TextBox()
        Me.txbRx_D1 = New System.Windows.Forms.TextBox()
        Me.txbRx_D0 = New System.Windows.Forms.TextBox()
        Me.txbRx_DLC = New System.Windows.Forms.TextBox()
        Me.txbRx_ID = New System.Windows.Forms.TextBox()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.pnlMasterMode = New System.Windows.Forms.Panel()
        Me.lblScheduleEnd = New System.Windows.Forms.Label()
        Me.label53 = New System.Windows.Forms.Label()
        Me.txbRepeatCount = New System.Windows.Forms.TextBox()
        Me.label54 = New System.Windows.Forms.Label()
        Me.rdoSchedule = New System.Windows.Forms.RadioButton()
        Me.rdoInterval = New System.Windows.Forms.RadioButton()
        Me.rdoSlave2 = New System.Windows.Forms.RadioButton()
        Me.rdoMaster2 = New System.Windows.Forms.RadioButton()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkSendBox20 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox19 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox18 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox17 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox16 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox15 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox14 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox13 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox12 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox11 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox10 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox9 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox8 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox7 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox6 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox5 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox4 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox3 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox2 = New System.Windows.Forms.CheckBox()
        Me.chkSendBox1 = New System.Windows.Forms.CheckBox()
        Me.button9 = New System.Windows.Forms.Button()
        Me.groupBox2.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.pnlMasterMode.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label13)
        Me.groupBox2.Controls.Add(Me.cmbTx_SumType)
        Me.groupBox2.Controls.Add(Me.label5)
        Me.groupBox2.Controls.Add(Me.txbTx_ID)
        Me.groupBox2.Controls.Add(Me.txbTx_DLC)
        Me.groupBox2.Controls.Add(Me.txbTx_D0)
        Me.groupBox2.Controls.Add(Me.txbTx_D1)
        Me.groupBox2.Controls.Add(Me.txbTx_D2)
        Me.groupBox2.Controls.Add(Me.txbTx_D3)
        Me.groupBox2.Controls.Add(Me.txbTx_D4)
        Me.groupBox2.Controls.Add(Me.txbTx_D5)
        Me.groupBox2.Controls.Add(Me.txbTx_D6)
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Controls.Add(Me.label2)
        Me.groupBox2.Controls.Add(Me.label3)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Controls.Add(Me.label6)
        Me.groupBox2.Controls.Add(Me.label7)
        Me.groupBox2.Controls.Add(Me.label8)
        Me.groupBox2.Controls.Add(Me.label9)
        Me.groupBox2.Controls.Add(Me.txbTx_D7)
        Me.groupBox2.Controls.Add(Me.label10)
        Me.groupBox2.Controls.Add(Me.button3)
        Me.groupBox2.Location = New System.Drawing.Point(16, 60)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(528, 64)
        Me.groupBox2.TabIndex = 105
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Master Single Tx"
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(352, 16)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(80, 16)
        Me.label13.TabIndex = 88
        Me.label13.Text = "Checksum"
        Me.label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbTx_SumType
        '
        Me.cmbTx_SumType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTx_SumType.FormattingEnabled = True
        Me.cmbTx_SumType.Items.AddRange(New Object() {"Classic", "Enhanced"})
        Me.cmbTx_SumType.Location = New System.Drawing.Point(352, 32)
        Me.cmbTx_SumType.Name = "cmbTx_SumType"
        Me.cmbTx_SumType.Size = New System.Drawing.Size(80, 23)
        Me.cmbTx_SumType.TabIndex = 87
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(160, 16)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(32, 16)
        Me.label5.TabIndex = 15
        Me.label5.Text = "D2"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTx_ID
        '
        Me.txbTx_ID.Location = New System.Drawing.Point(16, 32)
        Me.txbTx_ID.MaxLength = 2
        Me.txbTx_ID.Name = "txbTx_ID"
        Me.txbTx_ID.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_ID.TabIndex = 2
        Me.txbTx_ID.Text = "3F"
        Me.txbTx_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_DLC
        '
        Me.txbTx_DLC.Location = New System.Drawing.Point(56, 32)
        Me.txbTx_DLC.MaxLength = 1
        Me.txbTx_DLC.Name = "txbTx_DLC"
        Me.txbTx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_DLC.TabIndex = 3
        Me.txbTx_DLC.Text = "8"
        Me.txbTx_DLC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D0
        '
        Me.txbTx_D0.Location = New System.Drawing.Point(96, 32)
        Me.txbTx_D0.MaxLength = 2
        Me.txbTx_D0.Name = "txbTx_D0"
        Me.txbTx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D0.TabIndex = 4
        Me.txbTx_D0.Text = "11"
        Me.txbTx_D0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D1
        '
        Me.txbTx_D1.Location = New System.Drawing.Point(128, 32)
        Me.txbTx_D1.MaxLength = 2
        Me.txbTx_D1.Name = "txbTx_D1"
        Me.txbTx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D1.TabIndex = 5
        Me.txbTx_D1.Text = "22"
        Me.txbTx_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D2
        '
        Me.txbTx_D2.Location = New System.Drawing.Point(160, 32)
        Me.txbTx_D2.MaxLength = 2
        Me.txbTx_D2.Name = "txbTx_D2"
        Me.txbTx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D2.TabIndex = 6
        Me.txbTx_D2.Text = "33"
        Me.txbTx_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D3
        '
        Me.txbTx_D3.Location = New System.Drawing.Point(192, 32)
        Me.txbTx_D3.MaxLength = 2
        Me.txbTx_D3.Name = "txbTx_D3"
        Me.txbTx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D3.TabIndex = 7
        Me.txbTx_D3.Text = "AA"
        Me.txbTx_D3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D4
        '
        Me.txbTx_D4.Location = New System.Drawing.Point(224, 32)
        Me.txbTx_D4.MaxLength = 2
        Me.txbTx_D4.Name = "txbTx_D4"
        Me.txbTx_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D4.TabIndex = 8
        Me.txbTx_D4.Text = "BB"
        Me.txbTx_D4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D5
        '
        Me.txbTx_D5.Location = New System.Drawing.Point(256, 32)
        Me.txbTx_D5.MaxLength = 2
        Me.txbTx_D5.Name = "txbTx_D5"
        Me.txbTx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D5.TabIndex = 9
        Me.txbTx_D5.Text = "CC"
        Me.txbTx_D5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D6
        '
        Me.txbTx_D6.Location = New System.Drawing.Point(288, 32)
        Me.txbTx_D6.MaxLength = 2
        Me.txbTx_D6.Name = "txbTx_D6"
        Me.txbTx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D6.TabIndex = 10
        Me.txbTx_D6.Text = "DD"
        Me.txbTx_D6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(16, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(32, 16)
        Me.label1.TabIndex = 11
        Me.label1.Text = "ID"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(56, 16)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(27, 16)
        Me.label2.TabIndex = 12
        Me.label2.Text = "DLC"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(96, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(32, 16)
        Me.label3.TabIndex = 13
        Me.label3.Text = "D0"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(128, 16)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(32, 16)
        Me.label4.TabIndex = 14
        Me.label4.Text = "D1"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(192, 16)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(32, 16)
        Me.label6.TabIndex = 16
        Me.label6.Text = "D3"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(224, 16)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(32, 16)
        Me.label7.TabIndex = 17
        Me.label7.Text = "D4"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(256, 16)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(32, 16)
        Me.label8.TabIndex = 18
        Me.label8.Text = "D5"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(288, 16)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(32, 16)
        Me.label9.TabIndex = 19
        Me.label9.Text = "D6"
        Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTx_D7
        '
        Me.txbTx_D7.Location = New System.Drawing.Point(320, 32)
        Me.txbTx_D7.MaxLength = 2
        Me.txbTx_D7.Name = "txbTx_D7"
        Me.txbTx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D7.TabIndex = 20
        Me.txbTx_D7.Text = "FF"
        Me.txbTx_D7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(320, 16)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(32, 16)
        Me.label10.TabIndex = 21
        Me.label10.Text = "D7"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'button3
        '
        Me.button3.Location = New System.Drawing.Point(448, 16)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(64, 40)
        Me.button3.TabIndex = 34
        Me.button3.Text = "Transmit"
        Me.button3.UseVisualStyleBackColor = True
        '
        'txbLinStatus
        '
        Me.txbLinStatus.Location = New System.Drawing.Point(432, 28)
        Me.txbLinStatus.Name = "txbLinStatus"
        Me.txbLinStatus.ReadOnly = True
        Me.txbLinStatus.Size = New System.Drawing.Size(112, 23)
        Me.txbLinStatus.TabIndex = 104
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(432, 12)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(88, 19)
        Me.label14.TabIndex = 103
        Me.label14.Text = "LIN Status"
        Me.label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timer1
        '
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(88, 12)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(64, 40)
        Me.button2.TabIndex = 102
        Me.button2.Text = "Stop"
        Me.button2.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(16, 12)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(64, 40)
        Me.button1.TabIndex = 101
        Me.button1.Text = "RUN"
        Me.button1.UseVisualStyleBackColor = True
        '
        'txbTxCount
        '
        Me.txbTxCount.Location = New System.Drawing.Point(488, 32)
        Me.txbTxCount.Name = "txbTxCount"
        Me.txbTxCount.ReadOnly = True
        Me.txbTxCount.Size = New System.Drawing.Size(72, 23)
        Me.txbTxCount.TabIndex = 90
        '
        'label31
        '
        Me.label31.Location = New System.Drawing.Point(224, 16)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(32, 16)
        Me.label31.TabIndex = 83
        Me.label31.Text = "D2"
        Me.label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label25
        '
        Me.label25.Location = New System.Drawing.Point(224, 48)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(32, 16)
        Me.label25.TabIndex = 82
        Me.label25.Text = "D4"
        Me.label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label35
        '
        Me.label35.Location = New System.Drawing.Point(192, 16)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(32, 16)
        Me.label35.TabIndex = 82
        Me.label35.Text = "D1"
        Me.label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label36
        '
        Me.label36.Location = New System.Drawing.Point(256, 16)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(32, 16)
        Me.label36.TabIndex = 84
        Me.label36.Text = "D3"
        Me.label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label28
        '
        Me.label28.Location = New System.Drawing.Point(320, 48)
        Me.label28.Name = "label28"
        Me.label28.Size = New System.Drawing.Size(32, 16)
        Me.label28.TabIndex = 85
        Me.label28.Text = "D7"
        Me.label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label29
        '
        Me.label29.Location = New System.Drawing.Point(352, 48)
        Me.label29.Name = "label29"
        Me.label29.Size = New System.Drawing.Size(80, 16)
        Me.label29.TabIndex = 86
        Me.label29.Text = "Checksum Type"
        Me.label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label37
        '
        Me.label37.Location = New System.Drawing.Point(288, 16)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(32, 16)
        Me.label37.TabIndex = 85
        Me.label37.Text = "D4"
        Me.label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.lblCycTx_Time)
        Me.groupBox3.Controls.Add(Me.rdoSlave1)
        Me.groupBox3.Controls.Add(Me.rdoMaster1)
        Me.groupBox3.Controls.Add(Me.txbCycTx_Time)
        Me.groupBox3.Controls.Add(Me.button4)
        Me.groupBox3.Controls.Add(Me.label30)
        Me.groupBox3.Controls.Add(Me.cmbCycTx_BoxNo)
        Me.groupBox3.Controls.Add(Me.label11)
        Me.groupBox3.Controls.Add(Me.label20)
        Me.groupBox3.Controls.Add(Me.label21)
        Me.groupBox3.Controls.Add(Me.label22)
        Me.groupBox3.Controls.Add(Me.label23)
        Me.groupBox3.Controls.Add(Me.label24)
        Me.groupBox3.Controls.Add(Me.label25)
        Me.groupBox3.Controls.Add(Me.label26)
        Me.groupBox3.Controls.Add(Me.label27)
        Me.groupBox3.Controls.Add(Me.label28)
        Me.groupBox3.Controls.Add(Me.label29)
        Me.groupBox3.Controls.Add(Me.txbCycTx_ID)
        Me.groupBox3.Controls.Add(Me.txbCycTx_DLC)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D0)
        Me.groupBox3.Controls.Add(Me.cmbCycTx_SumType)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D1)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D7)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D2)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D6)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D3)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D5)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D4)
        Me.groupBox3.Location = New System.Drawing.Point(16, 132)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(528, 132)
        Me.groupBox3.TabIndex = 106
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Update Master / Slave Tx Box"
        '
        'lblCycTx_Time
        '
        Me.lblCycTx_Time.Location = New System.Drawing.Point(440, 32)
        Me.lblCycTx_Time.Name = "lblCycTx_Time"
        Me.lblCycTx_Time.Size = New System.Drawing.Size(72, 32)
        Me.lblCycTx_Time.TabIndex = 241
        Me.lblCycTx_Time.Text = "Cycle[ms]/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Time[ms]"
        Me.lblCycTx_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoSlave1
        '
        Me.rdoSlave1.AutoSize = True
        Me.rdoSlave1.Location = New System.Drawing.Point(112, 24)
        Me.rdoSlave1.Name = "rdoSlave1"
        Me.rdoSlave1.Size = New System.Drawing.Size(86, 19)
        Me.rdoSlave1.TabIndex = 240
        Me.rdoSlave1.TabStop = True
        Me.rdoSlave1.Text = "Slave Mode"
        Me.rdoSlave1.UseVisualStyleBackColor = True
        '
        'rdoMaster1
        '
        Me.rdoMaster1.AutoSize = True
        Me.rdoMaster1.Location = New System.Drawing.Point(16, 24)
        Me.rdoMaster1.Name = "rdoMaster1"
        Me.rdoMaster1.Size = New System.Drawing.Size(95, 19)
        Me.rdoMaster1.TabIndex = 239
        Me.rdoMaster1.TabStop = True
        Me.rdoMaster1.Text = "Master Mode"
        Me.rdoMaster1.UseVisualStyleBackColor = True
        '
        'txbCycTx_Time
        '
        Me.txbCycTx_Time.Location = New System.Drawing.Point(440, 64)
        Me.txbCycTx_Time.MaxLength = 4
        Me.txbCycTx_Time.Name = "txbCycTx_Time"
        Me.txbCycTx_Time.Size = New System.Drawing.Size(72, 23)
        Me.txbCycTx_Time.TabIndex = 92
        Me.txbCycTx_Time.Text = "1000"
        Me.txbCycTx_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'button4
        '
        Me.button4.Location = New System.Drawing.Point(88, 88)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(72, 40)
        Me.button4.TabIndex = 89
        Me.button4.Text = "Update"
        Me.button4.UseVisualStyleBackColor = True
        '
        'label30
        '
        Me.label30.Location = New System.Drawing.Point(16, 88)
        Me.label30.Name = "label30"
        Me.label30.Size = New System.Drawing.Size(64, 16)
        Me.label30.TabIndex = 88
        Me.label30.Text = "Box No"
        Me.label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbCycTx_BoxNo
        '
        Me.cmbCycTx_BoxNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCycTx_BoxNo.FormattingEnabled = True
        Me.cmbCycTx_BoxNo.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbCycTx_BoxNo.Location = New System.Drawing.Point(16, 104)
        Me.cmbCycTx_BoxNo.Name = "cmbCycTx_BoxNo"
        Me.cmbCycTx_BoxNo.Size = New System.Drawing.Size(64, 23)
        Me.cmbCycTx_BoxNo.TabIndex = 87
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(160, 48)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(32, 16)
        Me.label11.TabIndex = 80
        Me.label11.Text = "D2"
        Me.label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(16, 48)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(32, 16)
        Me.label20.TabIndex = 76
        Me.label20.Text = "ID"
        Me.label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(56, 48)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(27, 16)
        Me.label21.TabIndex = 77
        Me.label21.Text = "DLC"
        Me.label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(96, 48)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(32, 16)
        Me.label22.TabIndex = 78
        Me.label22.Text = "D0"
        Me.label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(128, 48)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(32, 16)
        Me.label23.TabIndex = 79
        Me.label23.Text = "D1"
        Me.label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label24
        '
        Me.label24.Location = New System.Drawing.Point(192, 48)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(32, 16)
        Me.label24.TabIndex = 81
        Me.label24.Text = "D3"
        Me.label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label26
        '
        Me.label26.Location = New System.Drawing.Point(256, 48)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(32, 16)
        Me.label26.TabIndex = 83
        Me.label26.Text = "D5"
        Me.label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label27
        '
        Me.label27.Location = New System.Drawing.Point(288, 48)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(32, 16)
        Me.label27.TabIndex = 84
        Me.label27.Text = "D6"
        Me.label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbCycTx_ID
        '
        Me.txbCycTx_ID.Location = New System.Drawing.Point(16, 64)
        Me.txbCycTx_ID.MaxLength = 2
        Me.txbCycTx_ID.Name = "txbCycTx_ID"
        Me.txbCycTx_ID.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_ID.TabIndex = 64
        Me.txbCycTx_ID.Text = "3F"
        Me.txbCycTx_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_DLC
        '
        Me.txbCycTx_DLC.Location = New System.Drawing.Point(56, 64)
        Me.txbCycTx_DLC.MaxLength = 1
        Me.txbCycTx_DLC.Name = "txbCycTx_DLC"
        Me.txbCycTx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_DLC.TabIndex = 65
        Me.txbCycTx_DLC.Text = "8"
        Me.txbCycTx_DLC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D0
        '
        Me.txbCycTx_D0.Location = New System.Drawing.Point(96, 64)
        Me.txbCycTx_D0.MaxLength = 2
        Me.txbCycTx_D0.Name = "txbCycTx_D0"
        Me.txbCycTx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D0.TabIndex = 66
        Me.txbCycTx_D0.Text = "11"
        Me.txbCycTx_D0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbCycTx_SumType
        '
        Me.cmbCycTx_SumType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCycTx_SumType.FormattingEnabled = True
        Me.cmbCycTx_SumType.Items.AddRange(New Object() {"Classic", "Enhanced"})
        Me.cmbCycTx_SumType.Location = New System.Drawing.Point(352, 64)
        Me.cmbCycTx_SumType.Name = "cmbCycTx_SumType"
        Me.cmbCycTx_SumType.Size = New System.Drawing.Size(80, 23)
        Me.cmbCycTx_SumType.TabIndex = 75
        '
        'txbCycTx_D1
        '
        Me.txbCycTx_D1.Location = New System.Drawing.Point(128, 64)
        Me.txbCycTx_D1.MaxLength = 2
        Me.txbCycTx_D1.Name = "txbCycTx_D1"
        Me.txbCycTx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D1.TabIndex = 67
        Me.txbCycTx_D1.Text = "22"
        Me.txbCycTx_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D7
        '
        Me.txbCycTx_D7.Location = New System.Drawing.Point(320, 64)
        Me.txbCycTx_D7.MaxLength = 2
        Me.txbCycTx_D7.Name = "txbCycTx_D7"
        Me.txbCycTx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D7.TabIndex = 73
        Me.txbCycTx_D7.Text = "FF"
        Me.txbCycTx_D7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D2
        '
        Me.txbCycTx_D2.Location = New System.Drawing.Point(160, 64)
        Me.txbCycTx_D2.MaxLength = 2
        Me.txbCycTx_D2.Name = "txbCycTx_D2"
        Me.txbCycTx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D2.TabIndex = 68
        Me.txbCycTx_D2.Text = "33"
        Me.txbCycTx_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D6
        '
        Me.txbCycTx_D6.Location = New System.Drawing.Point(288, 64)
        Me.txbCycTx_D6.MaxLength = 2
        Me.txbCycTx_D6.Name = "txbCycTx_D6"
        Me.txbCycTx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D6.TabIndex = 72
        Me.txbCycTx_D6.Text = "DD"
        Me.txbCycTx_D6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D3
        '
        Me.txbCycTx_D3.Location = New System.Drawing.Point(192, 64)
        Me.txbCycTx_D3.MaxLength = 2
        Me.txbCycTx_D3.Name = "txbCycTx_D3"
        Me.txbCycTx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D3.TabIndex = 69
        Me.txbCycTx_D3.Text = "AA"
        Me.txbCycTx_D3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D5
        '
        Me.txbCycTx_D5.Location = New System.Drawing.Point(256, 64)
        Me.txbCycTx_D5.MaxLength = 2
        Me.txbCycTx_D5.Name = "txbCycTx_D5"
        Me.txbCycTx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D5.TabIndex = 71
        Me.txbCycTx_D5.Text = "CC"
        Me.txbCycTx_D5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D4
        '
        Me.txbCycTx_D4.Location = New System.Drawing.Point(224, 64)
        Me.txbCycTx_D4.MaxLength = 2
        Me.txbCycTx_D4.Name = "txbCycTx_D4"
        Me.txbCycTx_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D4.TabIndex = 70
        Me.txbCycTx_D4.Text = "BB"
        Me.txbCycTx_D4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'button6
        '
        Me.button6.Location = New System.Drawing.Point(520, 72)
        Me.button6.Name = "button6"
        Me.button6.Size = New System.Drawing.Size(72, 40)
        Me.button6.TabIndex = 91
        Me.button6.Text = "Stop"
        Me.button6.UseVisualStyleBackColor = True
        '
        'label32
        '
        Me.label32.Location = New System.Drawing.Point(80, 16)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(32, 16)
        Me.label32.TabIndex = 79
        Me.label32.Text = "ID"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label33
        '
        Me.label33.Location = New System.Drawing.Point(120, 16)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(27, 16)
        Me.label33.TabIndex = 80
        Me.label33.Text = "DLC"
        Me.label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label34
        '
        Me.label34.Location = New System.Drawing.Point(160, 16)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(32, 16)
        Me.label34.TabIndex = 81
        Me.label34.Text = "D0"
        Me.label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label38
        '
        Me.label38.Location = New System.Drawing.Point(320, 16)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(32, 16)
        Me.label38.TabIndex = 86
        Me.label38.Text = "D5"
        Me.label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbRx_D6
        '
        Me.txbRx_D6.Location = New System.Drawing.Point(352, 56)
        Me.txbRx_D6.MaxLength = 2
        Me.txbRx_D6.Name = "txbRx_D6"
        Me.txbRx_D6.ReadOnly = True
        Me.txbRx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D6.TabIndex = 31
        '
        'label39
        '
        Me.label39.Location = New System.Drawing.Point(352, 16)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(32, 16)
        Me.label39.TabIndex = 87
        Me.label39.Text = "D6"
        Me.label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label40
        '
        Me.label40.Location = New System.Drawing.Point(384, 16)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(32, 16)
        Me.label40.TabIndex = 88
        Me.label40.Text = "D7"
        Me.label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label41
        '
        Me.label41.Location = New System.Drawing.Point(416, 16)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(64, 16)
        Me.label41.TabIndex = 89
        Me.label41.Text = "Status"
        Me.label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTxCmp_Stat
        '
        Me.txbTxCmp_Stat.Location = New System.Drawing.Point(416, 32)
        Me.txbTxCmp_Stat.Name = "txbTxCmp_Stat"
        Me.txbTxCmp_Stat.ReadOnly = True
        Me.txbTxCmp_Stat.Size = New System.Drawing.Size(64, 23)
        Me.txbTxCmp_Stat.TabIndex = 63
        '
        'label19
        '
        Me.label19.Location = New System.Drawing.Point(8, 32)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(72, 19)
        Me.label19.TabIndex = 62
        Me.label19.Text = "LIN Tx Complete"
        Me.label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbTxCmp_D7
        '
        Me.txbTxCmp_D7.Location = New System.Drawing.Point(384, 32)
        Me.txbTxCmp_D7.MaxLength = 2
        Me.txbTxCmp_D7.Name = "txbTxCmp_D7"
        Me.txbTxCmp_D7.ReadOnly = True
        Me.txbTxCmp_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D7.TabIndex = 61
        '
        'txbTxCmp_D6
        '
        Me.txbTxCmp_D6.Location = New System.Drawing.Point(352, 32)
        Me.txbTxCmp_D6.MaxLength = 2
        Me.txbTxCmp_D6.Name = "txbTxCmp_D6"
        Me.txbTxCmp_D6.ReadOnly = True
        Me.txbTxCmp_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D6.TabIndex = 60
        '
        'txbTxCmp_D5
        '
        Me.txbTxCmp_D5.Location = New System.Drawing.Point(320, 32)
        Me.txbTxCmp_D5.MaxLength = 2
        Me.txbTxCmp_D5.Name = "txbTxCmp_D5"
        Me.txbTxCmp_D5.ReadOnly = True
        Me.txbTxCmp_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D5.TabIndex = 59
        '
        'txbTxCmp_D4
        '
        Me.txbTxCmp_D4.Location = New System.Drawing.Point(288, 32)
        Me.txbTxCmp_D4.MaxLength = 2
        Me.txbTxCmp_D4.Name = "txbTxCmp_D4"
        Me.txbTxCmp_D4.ReadOnly = True
        Me.txbTxCmp_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D4.TabIndex = 58
        '
        'txbTxCmp_D3
        '
        Me.txbTxCmp_D3.Location = New System.Drawing.Point(256, 32)
        Me.txbTxCmp_D3.MaxLength = 2
        Me.txbTxCmp_D3.Name = "txbTxCmp_D3"
        Me.txbTxCmp_D3.ReadOnly = True
        Me.txbTxCmp_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D3.TabIndex = 57
        '
        'txbTxCmp_D2
        '
        Me.txbTxCmp_D2.Location = New System.Drawing.Point(224, 32)
        Me.txbTxCmp_D2.MaxLength = 2
        Me.txbTxCmp_D2.Name = "txbTxCmp_D2"
        Me.txbTxCmp_D2.ReadOnly = True
        Me.txbTxCmp_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D2.TabIndex = 56
        '
        'txbTxCmp_D1
        '
        Me.txbTxCmp_D1.Location = New System.Drawing.Point(192, 32)
        Me.txbTxCmp_D1.MaxLength = 2
        Me.txbTxCmp_D1.Name = "txbTxCmp_D1"
        Me.txbTxCmp_D1.ReadOnly = True
        Me.txbTxCmp_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D1.TabIndex = 55
        '
        'txbTxCmp_D0
        '
        Me.txbTxCmp_D0.Location = New System.Drawing.Point(160, 32)
        Me.txbTxCmp_D0.MaxLength = 2
        Me.txbTxCmp_D0.Name = "txbTxCmp_D0"
        Me.txbTxCmp_D0.ReadOnly = True
        Me.txbTxCmp_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D0.TabIndex = 54
        '
        'txbTxCmp_DLC
        '
        Me.txbTxCmp_DLC.Location = New System.Drawing.Point(120, 32)
        Me.txbTxCmp_DLC.MaxLength = 1
        Me.txbTxCmp_DLC.Name = "txbTxCmp_DLC"
        Me.txbTxCmp_DLC.ReadOnly = True
        Me.txbTxCmp_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_DLC.TabIndex = 53
        '
        'txbTxCmp_ID
        '
        Me.txbTxCmp_ID.Location = New System.Drawing.Point(80, 32)
        Me.txbTxCmp_ID.Name = "txbTxCmp_ID"
        Me.txbTxCmp_ID.ReadOnly = True
        Me.txbTxCmp_ID.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_ID.TabIndex = 52
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(488, 16)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(72, 16)
        Me.label16.TabIndex = 43
        Me.label16.Text = "Messages"
        Me.label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbRxCount
        '
        Me.txbRxCount.Location = New System.Drawing.Point(488, 56)
        Me.txbRxCount.Name = "txbRxCount"
        Me.txbRxCount.ReadOnly = True
        Me.txbRxCount.Size = New System.Drawing.Size(72, 23)
        Me.txbRxCount.TabIndex = 42
        '
        'txbRx_Stat
        '
        Me.txbRx_Stat.Location = New System.Drawing.Point(416, 56)
        Me.txbRx_Stat.Name = "txbRx_Stat"
        Me.txbRx_Stat.ReadOnly = True
        Me.txbRx_Stat.Size = New System.Drawing.Size(64, 23)
        Me.txbRx_Stat.TabIndex = 35
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(8, 56)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(72, 19)
        Me.label12.TabIndex = 33
        Me.label12.Text = "LIN Rx"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbRx_D7
        '
        Me.txbRx_D7.Location = New System.Drawing.Point(384, 56)
        Me.txbRx_D7.MaxLength = 2
        Me.txbRx_D7.Name = "txbRx_D7"
        Me.txbRx_D7.ReadOnly = True
        Me.txbRx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D7.TabIndex = 32
        '
        'txbRx_D5
        '
        Me.txbRx_D5.Location = New System.Drawing.Point(320, 56)
        Me.txbRx_D5.MaxLength = 2
        Me.txbRx_D5.Name = "txbRx_D5"
        Me.txbRx_D5.ReadOnly = True
        Me.txbRx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D5.TabIndex = 30
        '
        'txbRx_D4
        '
        Me.txbRx_D4.Location = New System.Drawing.Point(288, 56)
        Me.txbRx_D4.MaxLength = 2
        Me.txbRx_D4.Name = "txbRx_D4"
        Me.txbRx_D4.ReadOnly = True
        Me.txbRx_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D4.TabIndex = 29
        '
        'txbRx_D3
        '
        Me.txbRx_D3.Location = New System.Drawing.Point(256, 56)
        Me.txbRx_D3.MaxLength = 2
        Me.txbRx_D3.Name = "txbRx_D3"
        Me.txbRx_D3.ReadOnly = True
        Me.txbRx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D3.TabIndex = 28
        '
        'txbRx_D2
        '
        Me.txbRx_D2.Location = New System.Drawing.Point(224, 56)
        Me.txbRx_D2.MaxLength = 2
        Me.txbRx_D2.Name = "txbRx_D2"
        Me.txbRx_D2.ReadOnly = True
        Me.txbRx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D2.TabIndex = 27
        '
        'txbRx_D1
        '
        Me.txbRx_D1.Location = New System.Drawing.Point(192, 56)
        Me.txbRx_D1.MaxLength = 2
        Me.txbRx_D1.Name = "txbRx_D1"
        Me.txbRx_D1.ReadOnly = True
        Me.txbRx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D1.TabIndex = 26
        '
        'txbRx_D0
        '
        Me.txbRx_D0.Location = New System.Drawing.Point(160, 56)
        Me.txbRx_D0.MaxLength = 2
        Me.txbRx_D0.Name = "txbRx_D0"
        Me.txbRx_D0.ReadOnly = True
        Me.txbRx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D0.TabIndex = 25
        '
        'txbRx_DLC
        '
        Me.txbRx_DLC.Location = New System.Drawing.Point(120, 56)
        Me.txbRx_DLC.MaxLength = 1
        Me.txbRx_DLC.Name = "txbRx_DLC"
        Me.txbRx_DLC.ReadOnly = True
        Me.txbRx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_DLC.TabIndex = 24
        '
        'txbRx_ID
        '
        Me.txbRx_ID.Location = New System.Drawing.Point(80, 56)
        Me.txbRx_ID.Name = "txbRx_ID"
        Me.txbRx_ID.ReadOnly = True
        Me.txbRx_ID.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_ID.TabIndex = 23
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.txbTxCount)
        Me.groupBox4.Controls.Add(Me.label31)
        Me.groupBox4.Controls.Add(Me.label32)
        Me.groupBox4.Controls.Add(Me.label33)
        Me.groupBox4.Controls.Add(Me.label34)
        Me.groupBox4.Controls.Add(Me.label35)
        Me.groupBox4.Controls.Add(Me.label36)
        Me.groupBox4.Controls.Add(Me.label37)
        Me.groupBox4.Controls.Add(Me.label38)
        Me.groupBox4.Controls.Add(Me.label39)
        Me.groupBox4.Controls.Add(Me.label40)
        Me.groupBox4.Controls.Add(Me.label41)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_Stat)
        Me.groupBox4.Controls.Add(Me.label19)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D7)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D6)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D5)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D4)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D3)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D2)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D1)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_D0)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_DLC)
        Me.groupBox4.Controls.Add(Me.txbTxCmp_ID)
        Me.groupBox4.Controls.Add(Me.label16)
        Me.groupBox4.Controls.Add(Me.txbRxCount)
        Me.groupBox4.Controls.Add(Me.txbRx_Stat)
        Me.groupBox4.Controls.Add(Me.label12)
        Me.groupBox4.Controls.Add(Me.txbRx_D7)
        Me.groupBox4.Controls.Add(Me.txbRx_D6)
        Me.groupBox4.Controls.Add(Me.txbRx_D5)
        Me.groupBox4.Controls.Add(Me.txbRx_D4)
        Me.groupBox4.Controls.Add(Me.txbRx_D3)
        Me.groupBox4.Controls.Add(Me.txbRx_D2)
        Me.groupBox4.Controls.Add(Me.txbRx_D1)
        Me.groupBox4.Controls.Add(Me.txbRx_D0)
        Me.groupBox4.Controls.Add(Me.txbRx_DLC)
        Me.groupBox4.Controls.Add(Me.txbRx_ID)
        Me.groupBox4.Location = New System.Drawing.Point(16, 424)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(568, 88)
        Me.groupBox4.TabIndex = 108
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Retrieve Messages"
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.pnlMasterMode)
        Me.groupBox5.Controls.Add(Me.rdoSlave2)
        Me.groupBox5.Controls.Add(Me.rdoMaster2)
        Me.groupBox5.Controls.Add(Me.button6)
        Me.groupBox5.Controls.Add(Me.groupBox6)
        Me.groupBox5.Controls.Add(Me.button9)
        Me.groupBox5.Location = New System.Drawing.Point(16, 272)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(600, 144)
        Me.groupBox5.TabIndex = 188
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Start Master Tx / Slave Simulation"
        '
        'pnlMasterMode
        '
        Me.pnlMasterMode.Controls.Add(Me.lblScheduleEnd)
        Me.pnlMasterMode.Controls.Add(Me.label53)
        Me.pnlMasterMode.Controls.Add(Me.txbRepeatCount)
        Me.pnlMasterMode.Controls.Add(Me.label54)
        Me.pnlMasterMode.Controls.Add(Me.rdoSchedule)
        Me.pnlMasterMode.Controls.Add(Me.rdoInterval)
        Me.pnlMasterMode.Location = New System.Drawing.Point(104, 16)
        Me.pnlMasterMode.Name = "pnlMasterMode"
        Me.pnlMasterMode.Size = New System.Drawing.Size(344, 56)
        Me.pnlMasterMode.TabIndex = 237
        '
        'lblScheduleEnd
        '
        Me.lblScheduleEnd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblScheduleEnd.Location = New System.Drawing.Point(248, 8)
        Me.lblScheduleEnd.Name = "lblScheduleEnd"
        Me.lblScheduleEnd.Size = New System.Drawing.Size(88, 23)
        Me.lblScheduleEnd.TabIndex = 233
        Me.lblScheduleEnd.Text = "Schedule End"
        Me.lblScheduleEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label53
        '
        Me.label53.Location = New System.Drawing.Point(160, 24)
        Me.label53.Name = "label53"
        Me.label53.Size = New System.Drawing.Size(86, 15)
        Me.label53.TabIndex = 231
        Me.label53.Text = "※0=Endless"
        '
        'txbRepeatCount
        '
        Me.txbRepeatCount.Location = New System.Drawing.Point(112, 24)
        Me.txbRepeatCount.MaxLength = 3
        Me.txbRepeatCount.Name = "txbRepeatCount"
        Me.txbRepeatCount.Size = New System.Drawing.Size(48, 23)
        Me.txbRepeatCount.TabIndex = 191
        Me.txbRepeatCount.Text = "0"
        Me.txbRepeatCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label54
        '
        Me.label54.AutoSize = True
        Me.label54.Location = New System.Drawing.Point(112, 8)
        Me.label54.Name = "label54"
        Me.label54.Size = New System.Drawing.Size(79, 15)
        Me.label54.TabIndex = 190
        Me.label54.Text = "Repeat Count"
        '
        'rdoSchedule
        '
        Me.rdoSchedule.AutoSize = True
        Me.rdoSchedule.Location = New System.Drawing.Point(8, 32)
        Me.rdoSchedule.Name = "rdoSchedule"
        Me.rdoSchedule.Size = New System.Drawing.Size(102, 19)
        Me.rdoSchedule.TabIndex = 189
        Me.rdoSchedule.TabStop = True
        Me.rdoSchedule.Text = "Schedule Send"
        Me.rdoSchedule.UseVisualStyleBackColor = True
        '
        'rdoInterval
        '
        Me.rdoInterval.AutoSize = True
        Me.rdoInterval.Location = New System.Drawing.Point(8, 8)
        Me.rdoInterval.Name = "rdoInterval"
        Me.rdoInterval.Size = New System.Drawing.Size(93, 19)
        Me.rdoInterval.TabIndex = 188
        Me.rdoInterval.TabStop = True
        Me.rdoInterval.Text = "Interval Send"
        Me.rdoInterval.UseVisualStyleBackColor = True
        '
        'rdoSlave2
        '
        Me.rdoSlave2.AutoSize = True
        Me.rdoSlave2.Location = New System.Drawing.Point(8, 48)
        Me.rdoSlave2.Name = "rdoSlave2"
        Me.rdoSlave2.Size = New System.Drawing.Size(86, 19)
        Me.rdoSlave2.TabIndex = 236
        Me.rdoSlave2.TabStop = True
        Me.rdoSlave2.Text = "Slave Mode"
        Me.rdoSlave2.UseVisualStyleBackColor = True
        '
        'rdoMaster2
        '
        Me.rdoMaster2.AutoSize = True
        Me.rdoMaster2.Location = New System.Drawing.Point(8, 24)
        Me.rdoMaster2.Name = "rdoMaster2"
        Me.rdoMaster2.Size = New System.Drawing.Size(95, 19)
        Me.rdoMaster2.TabIndex = 235
        Me.rdoMaster2.TabStop = True
        Me.rdoMaster2.Text = "Master Mode"
        Me.rdoMaster2.UseVisualStyleBackColor = True
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.chkSendBox20)
        Me.groupBox6.Controls.Add(Me.chkSendBox19)
        Me.groupBox6.Controls.Add(Me.chkSendBox18)
        Me.groupBox6.Controls.Add(Me.chkSendBox17)
        Me.groupBox6.Controls.Add(Me.chkSendBox16)
        Me.groupBox6.Controls.Add(Me.chkSendBox15)
        Me.groupBox6.Controls.Add(Me.chkSendBox14)
        Me.groupBox6.Controls.Add(Me.chkSendBox13)
        Me.groupBox6.Controls.Add(Me.chkSendBox12)
        Me.groupBox6.Controls.Add(Me.chkSendBox11)
        Me.groupBox6.Controls.Add(Me.chkSendBox10)
        Me.groupBox6.Controls.Add(Me.chkSendBox9)
        Me.groupBox6.Controls.Add(Me.chkSendBox8)
        Me.groupBox6.Controls.Add(Me.chkSendBox7)
        Me.groupBox6.Controls.Add(Me.chkSendBox6)
        Me.groupBox6.Controls.Add(Me.chkSendBox5)
        Me.groupBox6.Controls.Add(Me.chkSendBox4)
        Me.groupBox6.Controls.Add(Me.chkSendBox3)
        Me.groupBox6.Controls.Add(Me.chkSendBox2)
        Me.groupBox6.Controls.Add(Me.chkSendBox1)
        Me.groupBox6.Location = New System.Drawing.Point(8, 72)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(504, 64)
        Me.groupBox6.TabIndex = 232
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Tx Box"
        '
        'chkSendBox20
        '
        Me.chkSendBox20.AutoSize = True
        Me.chkSendBox20.Location = New System.Drawing.Point(440, 40)
        Me.chkSendBox20.Name = "chkSendBox20"
        Me.chkSendBox20.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox20.TabIndex = 19
        Me.chkSendBox20.Text = "No20"
        Me.chkSendBox20.UseVisualStyleBackColor = True
        '
        'chkSendBox19
        '
        Me.chkSendBox19.AutoSize = True
        Me.chkSendBox19.Location = New System.Drawing.Point(392, 40)
        Me.chkSendBox19.Name = "chkSendBox19"
        Me.chkSendBox19.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox19.TabIndex = 18
        Me.chkSendBox19.Text = "No19"
        Me.chkSendBox19.UseVisualStyleBackColor = True
        '
        'chkSendBox18
        '
        Me.chkSendBox18.AutoSize = True
        Me.chkSendBox18.Location = New System.Drawing.Point(344, 40)
        Me.chkSendBox18.Name = "chkSendBox18"
        Me.chkSendBox18.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox18.TabIndex = 17
        Me.chkSendBox18.Text = "No18"
        Me.chkSendBox18.UseVisualStyleBackColor = True
        '
        'chkSendBox17
        '
        Me.chkSendBox17.AutoSize = True
        Me.chkSendBox17.Location = New System.Drawing.Point(296, 40)
        Me.chkSendBox17.Name = "chkSendBox17"
        Me.chkSendBox17.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox17.TabIndex = 16
        Me.chkSendBox17.Text = "No17"
        Me.chkSendBox17.UseVisualStyleBackColor = True
        '
        'chkSendBox16
        '
        Me.chkSendBox16.AutoSize = True
        Me.chkSendBox16.Location = New System.Drawing.Point(248, 40)
        Me.chkSendBox16.Name = "chkSendBox16"
        Me.chkSendBox16.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox16.TabIndex = 15
        Me.chkSendBox16.Text = "No16"
        Me.chkSendBox16.UseVisualStyleBackColor = True
        '
        'chkSendBox15
        '
        Me.chkSendBox15.AutoSize = True
        Me.chkSendBox15.Location = New System.Drawing.Point(200, 40)
        Me.chkSendBox15.Name = "chkSendBox15"
        Me.chkSendBox15.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox15.TabIndex = 14
        Me.chkSendBox15.Text = "No15"
        Me.chkSendBox15.UseVisualStyleBackColor = True
        '
        'chkSendBox14
        '
        Me.chkSendBox14.AutoSize = True
        Me.chkSendBox14.Location = New System.Drawing.Point(152, 40)
        Me.chkSendBox14.Name = "chkSendBox14"
        Me.chkSendBox14.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox14.TabIndex = 13
        Me.chkSendBox14.Text = "No14"
        Me.chkSendBox14.UseVisualStyleBackColor = True
        '
        'chkSendBox13
        '
        Me.chkSendBox13.AutoSize = True
        Me.chkSendBox13.Location = New System.Drawing.Point(104, 40)
        Me.chkSendBox13.Name = "chkSendBox13"
        Me.chkSendBox13.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox13.TabIndex = 12
        Me.chkSendBox13.Text = "No13"
        Me.chkSendBox13.UseVisualStyleBackColor = True
        '
        'chkSendBox12
        '
        Me.chkSendBox12.AutoSize = True
        Me.chkSendBox12.Location = New System.Drawing.Point(56, 40)
        Me.chkSendBox12.Name = "chkSendBox12"
        Me.chkSendBox12.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox12.TabIndex = 11
        Me.chkSendBox12.Text = "No12"
        Me.chkSendBox12.UseVisualStyleBackColor = True
        '
        'chkSendBox11
        '
        Me.chkSendBox11.AutoSize = True
        Me.chkSendBox11.Location = New System.Drawing.Point(8, 40)
        Me.chkSendBox11.Name = "chkSendBox11"
        Me.chkSendBox11.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox11.TabIndex = 10
        Me.chkSendBox11.Text = "No11"
        Me.chkSendBox11.UseVisualStyleBackColor = True
        '
        'chkSendBox10
        '
        Me.chkSendBox10.AutoSize = True
        Me.chkSendBox10.Location = New System.Drawing.Point(440, 16)
        Me.chkSendBox10.Name = "chkSendBox10"
        Me.chkSendBox10.Size = New System.Drawing.Size(54, 19)
        Me.chkSendBox10.TabIndex = 9
        Me.chkSendBox10.Text = "No10"
        Me.chkSendBox10.UseVisualStyleBackColor = True
        '
        'chkSendBox9
        '
        Me.chkSendBox9.AutoSize = True
        Me.chkSendBox9.Location = New System.Drawing.Point(392, 16)
        Me.chkSendBox9.Name = "chkSendBox9"
        Me.chkSendBox9.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox9.TabIndex = 8
        Me.chkSendBox9.Text = "No9"
        Me.chkSendBox9.UseVisualStyleBackColor = True
        '
        'chkSendBox8
        '
        Me.chkSendBox8.AutoSize = True
        Me.chkSendBox8.Location = New System.Drawing.Point(344, 16)
        Me.chkSendBox8.Name = "chkSendBox8"
        Me.chkSendBox8.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox8.TabIndex = 7
        Me.chkSendBox8.Text = "No8"
        Me.chkSendBox8.UseVisualStyleBackColor = True
        '
        'chkSendBox7
        '
        Me.chkSendBox7.AutoSize = True
        Me.chkSendBox7.Location = New System.Drawing.Point(296, 16)
        Me.chkSendBox7.Name = "chkSendBox7"
        Me.chkSendBox7.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox7.TabIndex = 6
        Me.chkSendBox7.Text = "No7"
        Me.chkSendBox7.UseVisualStyleBackColor = True
        '
        'chkSendBox6
        '
        Me.chkSendBox6.AutoSize = True
        Me.chkSendBox6.Location = New System.Drawing.Point(248, 16)
        Me.chkSendBox6.Name = "chkSendBox6"
        Me.chkSendBox6.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox6.TabIndex = 5
        Me.chkSendBox6.Text = "No6"
        Me.chkSendBox6.UseVisualStyleBackColor = True
        '
        'chkSendBox5
        '
        Me.chkSendBox5.AutoSize = True
        Me.chkSendBox5.Location = New System.Drawing.Point(200, 16)
        Me.chkSendBox5.Name = "chkSendBox5"
        Me.chkSendBox5.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox5.TabIndex = 4
        Me.chkSendBox5.Text = "No5"
        Me.chkSendBox5.UseVisualStyleBackColor = True
        '
        'chkSendBox4
        '
        Me.chkSendBox4.AutoSize = True
        Me.chkSendBox4.Location = New System.Drawing.Point(152, 16)
        Me.chkSendBox4.Name = "chkSendBox4"
        Me.chkSendBox4.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox4.TabIndex = 3
        Me.chkSendBox4.Text = "No4"
        Me.chkSendBox4.UseVisualStyleBackColor = True
        '
        'chkSendBox3
        '
        Me.chkSendBox3.AutoSize = True
        Me.chkSendBox3.Location = New System.Drawing.Point(104, 16)
        Me.chkSendBox3.Name = "chkSendBox3"
        Me.chkSendBox3.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox3.TabIndex = 2
        Me.chkSendBox3.Text = "No3"
        Me.chkSendBox3.UseVisualStyleBackColor = True
        '
        'chkSendBox2
        '
        Me.chkSendBox2.AutoSize = True
        Me.chkSendBox2.Location = New System.Drawing.Point(56, 16)
        Me.chkSendBox2.Name = "chkSendBox2"
        Me.chkSendBox2.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox2.TabIndex = 1
        Me.chkSendBox2.Text = "No2"
        Me.chkSendBox2.UseVisualStyleBackColor = True
        '
        'chkSendBox1
        '
        Me.chkSendBox1.AutoSize = True
        Me.chkSendBox1.Location = New System.Drawing.Point(8, 16)
        Me.chkSendBox1.Name = "chkSendBox1"
        Me.chkSendBox1.Size = New System.Drawing.Size(48, 19)
        Me.chkSendBox1.TabIndex = 0
        Me.chkSendBox1.Text = "No1"
        Me.chkSendBox1.UseVisualStyleBackColor = True
        '
        'button9
        '
        Me.button9.Location = New System.Drawing.Point(520, 24)
        Me.button9.Name = "button9"
        Me.button9.Size = New System.Drawing.Size(72, 40)
        Me.button9.TabIndex = 90
        Me.button9.Text = "Start"
        Me.button9.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 518)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.txbLinStatus)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox4)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.pnlMasterMode.ResumeLayout(False)
        Me.pnlMasterMode.PerformLayout()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents groupBox2 As GroupBox
    Private WithEvents label13 As Label
    Private WithEvents cmbTx_SumType As ComboBox
    Private WithEvents label5 As Label
    Private WithEvents txbTx_ID As TextBox
    Private WithEvents txbTx_DLC As TextBox
    Private WithEvents txbTx_D0 As TextBox
    Private WithEvents txbTx_D1 As TextBox
    Private WithEvents txbTx_D2 As TextBox
    Private WithEvents txbTx_D3 As TextBox
    Private WithEvents txbTx_D4 As TextBox
    Private WithEvents txbTx_D5 As TextBox
    Private WithEvents txbTx_D6 As TextBox
    Private WithEvents label1 As Label
    Private WithEvents label2 As Label
    Private WithEvents label3 As Label
    Private WithEvents label4 As Label
    Private WithEvents label6 As Label
    Private WithEvents label7 As Label
    Private WithEvents label8 As Label
    Private WithEvents label9 As Label
    Private WithEvents txbTx_D7 As TextBox
    Private WithEvents label10 As Label
    Private WithEvents button3 As Button
    Private WithEvents txbLinStatus As TextBox
    Private WithEvents label14 As Label
    Private WithEvents timer1 As Timer
    Private WithEvents button2 As Button
    Private WithEvents button1 As Button
    Private WithEvents txbTxCount As TextBox
    Private WithEvents label31 As Label
    Private WithEvents label25 As Label
    Private WithEvents label35 As Label
    Private WithEvents label36 As Label
    Private WithEvents label28 As Label
    Private WithEvents label29 As Label
    Private WithEvents label37 As Label
    Private WithEvents groupBox3 As GroupBox
    Private WithEvents txbCycTx_Time As TextBox
    Private WithEvents button6 As Button
    Private WithEvents button4 As Button
    Private WithEvents label30 As Label
    Private WithEvents cmbCycTx_BoxNo As ComboBox
    Private WithEvents label11 As Label
    Private WithEvents label20 As Label
    Private WithEvents label21 As Label
    Private WithEvents label22 As Label
    Private WithEvents label23 As Label
    Private WithEvents label24 As Label
    Private WithEvents label26 As Label
    Private WithEvents label27 As Label
    Private WithEvents txbCycTx_ID As TextBox
    Private WithEvents txbCycTx_DLC As TextBox
    Private WithEvents txbCycTx_D0 As TextBox
    Private WithEvents cmbCycTx_SumType As ComboBox
    Private WithEvents txbCycTx_D1 As TextBox
    Private WithEvents txbCycTx_D7 As TextBox
    Private WithEvents txbCycTx_D2 As TextBox
    Private WithEvents txbCycTx_D6 As TextBox
    Private WithEvents txbCycTx_D3 As TextBox
    Private WithEvents txbCycTx_D5 As TextBox
    Private WithEvents txbCycTx_D4 As TextBox
    Private WithEvents label32 As Label
    Private WithEvents label33 As Label
    Private WithEvents label34 As Label
    Private WithEvents label38 As Label
    Private WithEvents txbRx_D6 As TextBox
    Private WithEvents label39 As Label
    Private WithEvents label40 As Label
    Private WithEvents label41 As Label
    Private WithEvents txbTxCmp_Stat As TextBox
    Private WithEvents label19 As Label
    Private WithEvents txbTxCmp_D7 As TextBox
    Private WithEvents txbTxCmp_D6 As TextBox
    Private WithEvents txbTxCmp_D5 As TextBox
    Private WithEvents txbTxCmp_D4 As TextBox
    Private WithEvents txbTxCmp_D3 As TextBox
    Private WithEvents txbTxCmp_D2 As TextBox
    Private WithEvents txbTxCmp_D1 As TextBox
    Private WithEvents txbTxCmp_D0 As TextBox
    Private WithEvents txbTxCmp_DLC As TextBox
    Private WithEvents txbTxCmp_ID As TextBox
    Private WithEvents label16 As Label
    Private WithEvents txbRxCount As TextBox
    Private WithEvents txbRx_Stat As TextBox
    Private WithEvents label12 As Label
    Private WithEvents txbRx_D7 As TextBox
    Private WithEvents txbRx_D5 As TextBox
    Private WithEvents txbRx_D4 As TextBox
    Private WithEvents txbRx_D3 As TextBox
    Private WithEvents txbRx_D2 As TextBox
    Private WithEvents txbRx_D1 As TextBox
    Private WithEvents txbRx_D0 As TextBox
    Private WithEvents txbRx_DLC As TextBox
    Private WithEvents txbRx_ID As TextBox
    Private WithEvents groupBox4 As GroupBox
    Private WithEvents rdoSlave1 As RadioButton
    Private WithEvents rdoMaster1 As RadioButton
    Private WithEvents groupBox5 As GroupBox
    Private WithEvents pnlMasterMode As Panel
    Private WithEvents label53 As Label
    Private WithEvents txbRepeatCount As TextBox
    Private WithEvents label54 As Label
    Private WithEvents rdoSchedule As RadioButton
    Private WithEvents rdoInterval As RadioButton
    Private WithEvents rdoSlave2 As RadioButton
    Private WithEvents rdoMaster2 As RadioButton
    Private WithEvents groupBox6 As GroupBox
    Private WithEvents chkSendBox20 As CheckBox
    Private WithEvents chkSendBox19 As CheckBox
    Private WithEvents chkSendBox18 As CheckBox
    Private WithEvents chkSendBox17 As CheckBox
    Private WithEvents chkSendBox16 As CheckBox
    Private WithEvents chkSendBox15 As CheckBox
    Private WithEvents chkSendBox14 As CheckBox
    Private WithEvents chkSendBox13 As CheckBox
    Private WithEvents chkSendBox12 As CheckBox
    Private WithEvents chkSendBox11 As CheckBox
    Private WithEvents chkSendBox10 As CheckBox
    Private WithEvents chkSendBox9 As CheckBox
    Private WithEvents chkSendBox8 As CheckBox
    Private WithEvents chkSendBox7 As CheckBox
    Private WithEvents chkSendBox6 As CheckBox
    Private WithEvents chkSendBox5 As CheckBox
    Private WithEvents chkSendBox4 As CheckBox
    Private WithEvents chkSendBox3 As CheckBox
    Private WithEvents chkSendBox2 As CheckBox
    Private WithEvents chkSendBox1 As CheckBox
    Private WithEvents button9 As Button
    Private WithEvents lblCycTx_Time As Label
    Private WithEvents lblScheduleEnd As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txbTx_D6 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_Ch = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.txbTxCmp_D7 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D6 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D5 = New System.Windows.Forms.TextBox()
        Me.txbCAN1_IdFrom = New System.Windows.Forms.TextBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkCAN1_Filter = New System.Windows.Forms.CheckBox()
        Me.txbCAN1_IdTo = New System.Windows.Forms.TextBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.chkCAN2_Filter = New System.Windows.Forms.CheckBox()
        Me.txbCAN2_IdFrom = New System.Windows.Forms.TextBox()
        Me.txbCAN2_IdTo = New System.Windows.Forms.TextBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.txbTx_DLC = New System.Windows.Forms.TextBox()
        Me.txbTx_D0 = New System.Windows.Forms.TextBox()
        Me.txbTx_D1 = New System.Windows.Forms.TextBox()
        Me.txbTx_ID = New System.Windows.Forms.TextBox()
        Me.txbTx_D2 = New System.Windows.Forms.TextBox()
        Me.txbTx_D3 = New System.Windows.Forms.TextBox()
        Me.txbTx_D4 = New System.Windows.Forms.TextBox()
        Me.txbTx_D5 = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txbTxCmp_D4 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D3 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txbTxCmp_D2 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D1 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_D0 = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_DLC = New System.Windows.Forms.TextBox()
        Me.txbTxCmp_ID = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.txbRxCount = New System.Windows.Forms.TextBox()
        Me.txbCan2Status = New System.Windows.Forms.TextBox()
        Me.txbCan1Status = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.txbRx_Ch = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.txbRx_D7 = New System.Windows.Forms.TextBox()
        Me.txbRx_D6 = New System.Windows.Forms.TextBox()
        Me.txbRx_D5 = New System.Windows.Forms.TextBox()
        Me.txbRx_D4 = New System.Windows.Forms.TextBox()
        Me.txbRx_D3 = New System.Windows.Forms.TextBox()
        Me.txbRx_D2 = New System.Windows.Forms.TextBox()
        Me.txbRx_D1 = New System.Windows.Forms.TextBox()
        Me.txbRx_D0 = New System.Windows.Forms.TextBox()
        Me.txbRx_DLC = New System.Windows.Forms.TextBox()
        Me.txbRx_ID = New System.Windows.Forms.TextBox()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.cmbCycTx_BoxNo = New System.Windows.Forms.ComboBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label20 = New System.Windows.Forms.Label()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label23 = New System.Windows.Forms.Label()
        Me.txbTxCount = New System.Windows.Forms.TextBox()
        Me.label31 = New System.Windows.Forms.Label()
        Me.label32 = New System.Windows.Forms.Label()
        Me.label33 = New System.Windows.Forms.Label()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label35 = New System.Windows.Forms.Label()
        Me.label36 = New System.Windows.Forms.Label()
        Me.label37 = New System.Windows.Forms.Label()
        Me.label38 = New System.Windows.Forms.Label()
        Me.label39 = New System.Windows.Forms.Label()
        Me.label40 = New System.Windows.Forms.Label()
        Me.label41 = New System.Windows.Forms.Label()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.label42 = New System.Windows.Forms.Label()
        Me.txbCycTx_Interval = New System.Windows.Forms.TextBox()
        Me.button4 = New System.Windows.Forms.Button()
        Me.label30 = New System.Windows.Forms.Label()
        Me.label24 = New System.Windows.Forms.Label()
        Me.label25 = New System.Windows.Forms.Label()
        Me.label26 = New System.Windows.Forms.Label()
        Me.label27 = New System.Windows.Forms.Label()
        Me.label28 = New System.Windows.Forms.Label()
        Me.label29 = New System.Windows.Forms.Label()
        Me.txbCycTx_ID = New System.Windows.Forms.TextBox()
        Me.txbCycTx_DLC = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D0 = New System.Windows.Forms.TextBox()
        Me.cmbCycTx_Ch = New System.Windows.Forms.ComboBox()
        Me.txbCycTx_D1 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D7 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D2 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D6 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D3 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D5 = New System.Windows.Forms.TextBox()
        Me.txbCycTx_D4 = New System.Windows.Forms.TextBox()
        Me.button6 = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.txbTx_D7 = New System.Windows.Forms.TextBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.button3 = New System.Windows.Forms.Button()
        Me.cmbTx_Ch = New System.Windows.Forms.ComboBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCan2ScheduleEnd = New System.Windows.Forms.Label()
        Me.lblCan1ScheduleEnd = New System.Windows.Forms.Label()
        Me.label45 = New System.Windows.Forms.Label()
        Me.cmbCycTx2_Ch = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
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
        Me.label44 = New System.Windows.Forms.Label()
        Me.txbRepeatCount = New System.Windows.Forms.TextBox()
        Me.label43 = New System.Windows.Forms.Label()
        Me.rdoSchedule = New System.Windows.Forms.RadioButton()
        Me.rdoInterval = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.groupBox1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'txbTx_D6
        '
        Me.txbTx_D6.Location = New System.Drawing.Point(376, 32)
        Me.txbTx_D6.MaxLength = 2
        Me.txbTx_D6.Name = "txbTx_D6"
        Me.txbTx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D6.TabIndex = 10
        Me.txbTx_D6.Text = "DD"
        Me.txbTx_D6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTxCmp_Ch
        '
        Me.txbTxCmp_Ch.Location = New System.Drawing.Point(82, 32)
        Me.txbTxCmp_Ch.Name = "txbTxCmp_Ch"
        Me.txbTxCmp_Ch.ReadOnly = True
        Me.txbTxCmp_Ch.Size = New System.Drawing.Size(64, 23)
        Me.txbTxCmp_Ch.TabIndex = 170
        '
        'label19
        '
        Me.label19.Location = New System.Drawing.Point(2, 32)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(80, 19)
        Me.label19.TabIndex = 169
        Me.label19.Text = "CAN Tx Complete"
        Me.label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbTxCmp_D7
        '
        Me.txbTxCmp_D7.Location = New System.Drawing.Point(474, 32)
        Me.txbTxCmp_D7.MaxLength = 2
        Me.txbTxCmp_D7.Name = "txbTxCmp_D7"
        Me.txbTxCmp_D7.ReadOnly = True
        Me.txbTxCmp_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D7.TabIndex = 168
        '
        'txbTxCmp_D6
        '
        Me.txbTxCmp_D6.Location = New System.Drawing.Point(442, 32)
        Me.txbTxCmp_D6.MaxLength = 2
        Me.txbTxCmp_D6.Name = "txbTxCmp_D6"
        Me.txbTxCmp_D6.ReadOnly = True
        Me.txbTxCmp_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D6.TabIndex = 167
        '
        'txbTxCmp_D5
        '
        Me.txbTxCmp_D5.Location = New System.Drawing.Point(410, 32)
        Me.txbTxCmp_D5.MaxLength = 2
        Me.txbTxCmp_D5.Name = "txbTxCmp_D5"
        Me.txbTxCmp_D5.ReadOnly = True
        Me.txbTxCmp_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D5.TabIndex = 166
        '
        'txbCAN1_IdFrom
        '
        Me.txbCAN1_IdFrom.Location = New System.Drawing.Point(120, 24)
        Me.txbCAN1_IdFrom.Name = "txbCAN1_IdFrom"
        Me.txbCAN1_IdFrom.Size = New System.Drawing.Size(64, 23)
        Me.txbCAN1_IdFrom.TabIndex = 45
        Me.txbCAN1_IdFrom.Text = "100"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.txbCAN1_IdFrom)
        Me.groupBox1.Controls.Add(Me.chkCAN1_Filter)
        Me.groupBox1.Controls.Add(Me.txbCAN1_IdTo)
        Me.groupBox1.Controls.Add(Me.label17)
        Me.groupBox1.Controls.Add(Me.chkCAN2_Filter)
        Me.groupBox1.Controls.Add(Me.txbCAN2_IdFrom)
        Me.groupBox1.Controls.Add(Me.txbCAN2_IdTo)
        Me.groupBox1.Controls.Add(Me.label18)
        Me.groupBox1.Location = New System.Drawing.Point(178, 16)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(288, 72)
        Me.groupBox1.TabIndex = 171
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "ID Filter"
        '
        'chkCAN1_Filter
        '
        Me.chkCAN1_Filter.AutoSize = True
        Me.chkCAN1_Filter.Location = New System.Drawing.Point(16, 24)
        Me.chkCAN1_Filter.Name = "chkCAN1_Filter"
        Me.chkCAN1_Filter.Size = New System.Drawing.Size(100, 19)
        Me.chkCAN1_Filter.TabIndex = 44
        Me.chkCAN1_Filter.Text = "CAN1 ID FIlter"
        Me.chkCAN1_Filter.UseVisualStyleBackColor = True
        '
        'txbCAN1_IdTo
        '
        Me.txbCAN1_IdTo.Location = New System.Drawing.Point(208, 24)
        Me.txbCAN1_IdTo.Name = "txbCAN1_IdTo"
        Me.txbCAN1_IdTo.Size = New System.Drawing.Size(64, 23)
        Me.txbCAN1_IdTo.TabIndex = 46
        Me.txbCAN1_IdTo.Text = "1FF"
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(184, 24)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(24, 16)
        Me.label17.TabIndex = 47
        Me.label17.Text = "～"
        Me.label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCAN2_Filter
        '
        Me.chkCAN2_Filter.AutoSize = True
        Me.chkCAN2_Filter.Location = New System.Drawing.Point(16, 48)
        Me.chkCAN2_Filter.Name = "chkCAN2_Filter"
        Me.chkCAN2_Filter.Size = New System.Drawing.Size(100, 19)
        Me.chkCAN2_Filter.TabIndex = 48
        Me.chkCAN2_Filter.Text = "CAN2 ID FIlter"
        Me.chkCAN2_Filter.UseVisualStyleBackColor = True
        '
        'txbCAN2_IdFrom
        '
        Me.txbCAN2_IdFrom.Location = New System.Drawing.Point(120, 48)
        Me.txbCAN2_IdFrom.Name = "txbCAN2_IdFrom"
        Me.txbCAN2_IdFrom.Size = New System.Drawing.Size(64, 23)
        Me.txbCAN2_IdFrom.TabIndex = 49
        Me.txbCAN2_IdFrom.Text = "100"
        '
        'txbCAN2_IdTo
        '
        Me.txbCAN2_IdTo.Location = New System.Drawing.Point(208, 48)
        Me.txbCAN2_IdTo.Name = "txbCAN2_IdTo"
        Me.txbCAN2_IdTo.Size = New System.Drawing.Size(64, 23)
        Me.txbCAN2_IdTo.TabIndex = 50
        Me.txbCAN2_IdTo.Text = "1FF"
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(184, 48)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(24, 16)
        Me.label18.TabIndex = 51
        Me.label18.Text = "～"
        Me.label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(248, 16)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(32, 16)
        Me.label5.TabIndex = 15
        Me.label5.Text = "D2"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTx_DLC
        '
        Me.txbTx_DLC.Location = New System.Drawing.Point(144, 32)
        Me.txbTx_DLC.MaxLength = 1
        Me.txbTx_DLC.Name = "txbTx_DLC"
        Me.txbTx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_DLC.TabIndex = 3
        Me.txbTx_DLC.Text = "8"
        Me.txbTx_DLC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D0
        '
        Me.txbTx_D0.Location = New System.Drawing.Point(184, 32)
        Me.txbTx_D0.MaxLength = 2
        Me.txbTx_D0.Name = "txbTx_D0"
        Me.txbTx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D0.TabIndex = 4
        Me.txbTx_D0.Text = "11"
        Me.txbTx_D0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D1
        '
        Me.txbTx_D1.Location = New System.Drawing.Point(216, 32)
        Me.txbTx_D1.MaxLength = 2
        Me.txbTx_D1.Name = "txbTx_D1"
        Me.txbTx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D1.TabIndex = 5
        Me.txbTx_D1.Text = "22"
        Me.txbTx_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_ID
        '
        Me.txbTx_ID.Location = New System.Drawing.Point(88, 32)
        Me.txbTx_ID.Name = "txbTx_ID"
        Me.txbTx_ID.Size = New System.Drawing.Size(48, 23)
        Me.txbTx_ID.TabIndex = 2
        Me.txbTx_ID.Text = "7FF"
        Me.txbTx_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D2
        '
        Me.txbTx_D2.Location = New System.Drawing.Point(248, 32)
        Me.txbTx_D2.MaxLength = 2
        Me.txbTx_D2.Name = "txbTx_D2"
        Me.txbTx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D2.TabIndex = 6
        Me.txbTx_D2.Text = "33"
        Me.txbTx_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D3
        '
        Me.txbTx_D3.Location = New System.Drawing.Point(280, 32)
        Me.txbTx_D3.MaxLength = 2
        Me.txbTx_D3.Name = "txbTx_D3"
        Me.txbTx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D3.TabIndex = 7
        Me.txbTx_D3.Text = "AA"
        Me.txbTx_D3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D4
        '
        Me.txbTx_D4.Location = New System.Drawing.Point(312, 32)
        Me.txbTx_D4.MaxLength = 2
        Me.txbTx_D4.Name = "txbTx_D4"
        Me.txbTx_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D4.TabIndex = 8
        Me.txbTx_D4.Text = "BB"
        Me.txbTx_D4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbTx_D5
        '
        Me.txbTx_D5.Location = New System.Drawing.Point(344, 32)
        Me.txbTx_D5.MaxLength = 2
        Me.txbTx_D5.Name = "txbTx_D5"
        Me.txbTx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D5.TabIndex = 9
        Me.txbTx_D5.Text = "CC"
        Me.txbTx_D5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(88, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(48, 16)
        Me.label1.TabIndex = 11
        Me.label1.Text = "ID"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTxCmp_D4
        '
        Me.txbTxCmp_D4.Location = New System.Drawing.Point(378, 32)
        Me.txbTxCmp_D4.MaxLength = 2
        Me.txbTxCmp_D4.Name = "txbTxCmp_D4"
        Me.txbTxCmp_D4.ReadOnly = True
        Me.txbTxCmp_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D4.TabIndex = 165
        '
        'txbTxCmp_D3
        '
        Me.txbTxCmp_D3.Location = New System.Drawing.Point(346, 32)
        Me.txbTxCmp_D3.MaxLength = 2
        Me.txbTxCmp_D3.Name = "txbTxCmp_D3"
        Me.txbTxCmp_D3.ReadOnly = True
        Me.txbTxCmp_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D3.TabIndex = 164
        '
        'Timer1
        '
        '
        'txbTxCmp_D2
        '
        Me.txbTxCmp_D2.Location = New System.Drawing.Point(314, 32)
        Me.txbTxCmp_D2.MaxLength = 2
        Me.txbTxCmp_D2.Name = "txbTxCmp_D2"
        Me.txbTxCmp_D2.ReadOnly = True
        Me.txbTxCmp_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D2.TabIndex = 163
        '
        'txbTxCmp_D1
        '
        Me.txbTxCmp_D1.Location = New System.Drawing.Point(282, 32)
        Me.txbTxCmp_D1.MaxLength = 2
        Me.txbTxCmp_D1.Name = "txbTxCmp_D1"
        Me.txbTxCmp_D1.ReadOnly = True
        Me.txbTxCmp_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D1.TabIndex = 162
        '
        'txbTxCmp_D0
        '
        Me.txbTxCmp_D0.Location = New System.Drawing.Point(250, 32)
        Me.txbTxCmp_D0.MaxLength = 2
        Me.txbTxCmp_D0.Name = "txbTxCmp_D0"
        Me.txbTxCmp_D0.ReadOnly = True
        Me.txbTxCmp_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_D0.TabIndex = 161
        '
        'txbTxCmp_DLC
        '
        Me.txbTxCmp_DLC.Location = New System.Drawing.Point(210, 32)
        Me.txbTxCmp_DLC.MaxLength = 1
        Me.txbTxCmp_DLC.Name = "txbTxCmp_DLC"
        Me.txbTxCmp_DLC.ReadOnly = True
        Me.txbTxCmp_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbTxCmp_DLC.TabIndex = 160
        '
        'txbTxCmp_ID
        '
        Me.txbTxCmp_ID.Location = New System.Drawing.Point(154, 32)
        Me.txbTxCmp_ID.Name = "txbTxCmp_ID"
        Me.txbTxCmp_ID.ReadOnly = True
        Me.txbTxCmp_ID.Size = New System.Drawing.Size(48, 23)
        Me.txbTxCmp_ID.TabIndex = 159
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(514, 16)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(72, 16)
        Me.label16.TabIndex = 158
        Me.label16.Text = "Messages"
        Me.label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbRxCount
        '
        Me.txbRxCount.Location = New System.Drawing.Point(514, 56)
        Me.txbRxCount.Name = "txbRxCount"
        Me.txbRxCount.ReadOnly = True
        Me.txbRxCount.Size = New System.Drawing.Size(72, 23)
        Me.txbRxCount.TabIndex = 157
        '
        'txbCan2Status
        '
        Me.txbCan2Status.Location = New System.Drawing.Point(474, 72)
        Me.txbCan2Status.Name = "txbCan2Status"
        Me.txbCan2Status.ReadOnly = True
        Me.txbCan2Status.Size = New System.Drawing.Size(112, 23)
        Me.txbCan2Status.TabIndex = 156
        '
        'txbCan1Status
        '
        Me.txbCan1Status.Location = New System.Drawing.Point(474, 32)
        Me.txbCan1Status.Name = "txbCan1Status"
        Me.txbCan1Status.ReadOnly = True
        Me.txbCan1Status.Size = New System.Drawing.Size(112, 23)
        Me.txbCan1Status.TabIndex = 155
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(474, 56)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(88, 19)
        Me.label15.TabIndex = 154
        Me.label15.Text = "CAN2 Status"
        Me.label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(474, 16)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(88, 19)
        Me.label14.TabIndex = 153
        Me.label14.Text = "CAN1 Status"
        Me.label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbRx_Ch
        '
        Me.txbRx_Ch.Location = New System.Drawing.Point(82, 56)
        Me.txbRx_Ch.Name = "txbRx_Ch"
        Me.txbRx_Ch.ReadOnly = True
        Me.txbRx_Ch.Size = New System.Drawing.Size(64, 23)
        Me.txbRx_Ch.TabIndex = 152
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(2, 56)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(77, 19)
        Me.label12.TabIndex = 151
        Me.label12.Text = "CAN Rx"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbRx_D7
        '
        Me.txbRx_D7.Location = New System.Drawing.Point(474, 56)
        Me.txbRx_D7.MaxLength = 2
        Me.txbRx_D7.Name = "txbRx_D7"
        Me.txbRx_D7.ReadOnly = True
        Me.txbRx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D7.TabIndex = 150
        '
        'txbRx_D6
        '
        Me.txbRx_D6.Location = New System.Drawing.Point(442, 56)
        Me.txbRx_D6.MaxLength = 2
        Me.txbRx_D6.Name = "txbRx_D6"
        Me.txbRx_D6.ReadOnly = True
        Me.txbRx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D6.TabIndex = 149
        '
        'txbRx_D5
        '
        Me.txbRx_D5.Location = New System.Drawing.Point(410, 56)
        Me.txbRx_D5.MaxLength = 2
        Me.txbRx_D5.Name = "txbRx_D5"
        Me.txbRx_D5.ReadOnly = True
        Me.txbRx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D5.TabIndex = 148
        '
        'txbRx_D4
        '
        Me.txbRx_D4.Location = New System.Drawing.Point(378, 56)
        Me.txbRx_D4.MaxLength = 2
        Me.txbRx_D4.Name = "txbRx_D4"
        Me.txbRx_D4.ReadOnly = True
        Me.txbRx_D4.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D4.TabIndex = 147
        '
        'txbRx_D3
        '
        Me.txbRx_D3.Location = New System.Drawing.Point(346, 56)
        Me.txbRx_D3.MaxLength = 2
        Me.txbRx_D3.Name = "txbRx_D3"
        Me.txbRx_D3.ReadOnly = True
        Me.txbRx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D3.TabIndex = 146
        '
        'txbRx_D2
        '
        Me.txbRx_D2.Location = New System.Drawing.Point(314, 56)
        Me.txbRx_D2.MaxLength = 2
        Me.txbRx_D2.Name = "txbRx_D2"
        Me.txbRx_D2.ReadOnly = True
        Me.txbRx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D2.TabIndex = 145
        '
        'txbRx_D1
        '
        Me.txbRx_D1.Location = New System.Drawing.Point(282, 56)
        Me.txbRx_D1.MaxLength = 2
        Me.txbRx_D1.Name = "txbRx_D1"
        Me.txbRx_D1.ReadOnly = True
        Me.txbRx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D1.TabIndex = 144
        '
        'txbRx_D0
        '
        Me.txbRx_D0.Location = New System.Drawing.Point(250, 56)
        Me.txbRx_D0.MaxLength = 2
        Me.txbRx_D0.Name = "txbRx_D0"
        Me.txbRx_D0.ReadOnly = True
        Me.txbRx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_D0.TabIndex = 143
        '
        'txbRx_DLC
        '
        Me.txbRx_DLC.Location = New System.Drawing.Point(210, 56)
        Me.txbRx_DLC.MaxLength = 1
        Me.txbRx_DLC.Name = "txbRx_DLC"
        Me.txbRx_DLC.ReadOnly = True
        Me.txbRx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbRx_DLC.TabIndex = 142
        '
        'txbRx_ID
        '
        Me.txbRx_ID.Location = New System.Drawing.Point(154, 56)
        Me.txbRx_ID.Name = "txbRx_ID"
        Me.txbRx_ID.ReadOnly = True
        Me.txbRx_ID.Size = New System.Drawing.Size(48, 23)
        Me.txbRx_ID.TabIndex = 141
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(98, 16)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(64, 40)
        Me.button2.TabIndex = 140
        Me.button2.Text = "Stop"
        Me.button2.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(26, 16)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(64, 40)
        Me.button1.TabIndex = 139
        Me.button1.Text = "RUN"
        Me.button1.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(144, 16)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(27, 16)
        Me.label2.TabIndex = 12
        Me.label2.Text = "DLC"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbCycTx_BoxNo
        '
        Me.cmbCycTx_BoxNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCycTx_BoxNo.FormattingEnabled = True
        Me.cmbCycTx_BoxNo.Location = New System.Drawing.Point(16, 72)
        Me.cmbCycTx_BoxNo.Name = "cmbCycTx_BoxNo"
        Me.cmbCycTx_BoxNo.Size = New System.Drawing.Size(64, 23)
        Me.cmbCycTx_BoxNo.TabIndex = 87
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(248, 16)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(32, 16)
        Me.label11.TabIndex = 80
        Me.label11.Text = "D2"
        Me.label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(88, 16)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(48, 16)
        Me.label20.TabIndex = 76
        Me.label20.Text = "ID"
        Me.label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(144, 16)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(27, 16)
        Me.label21.TabIndex = 77
        Me.label21.Text = "DLC"
        Me.label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(184, 16)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(32, 16)
        Me.label22.TabIndex = 78
        Me.label22.Text = "D0"
        Me.label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(216, 16)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(32, 16)
        Me.label23.TabIndex = 79
        Me.label23.Text = "D1"
        Me.label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTxCount
        '
        Me.txbTxCount.Location = New System.Drawing.Point(514, 32)
        Me.txbTxCount.Name = "txbTxCount"
        Me.txbTxCount.ReadOnly = True
        Me.txbTxCount.Size = New System.Drawing.Size(72, 23)
        Me.txbTxCount.TabIndex = 185
        '
        'label31
        '
        Me.label31.Location = New System.Drawing.Point(314, 16)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(32, 16)
        Me.label31.TabIndex = 178
        Me.label31.Text = "D2"
        Me.label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label32
        '
        Me.label32.Location = New System.Drawing.Point(154, 16)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(48, 16)
        Me.label32.TabIndex = 174
        Me.label32.Text = "ID"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label33
        '
        Me.label33.Location = New System.Drawing.Point(210, 16)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(27, 16)
        Me.label33.TabIndex = 175
        Me.label33.Text = "DLC"
        Me.label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label34
        '
        Me.label34.Location = New System.Drawing.Point(250, 16)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(32, 16)
        Me.label34.TabIndex = 176
        Me.label34.Text = "D0"
        Me.label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label35
        '
        Me.label35.Location = New System.Drawing.Point(282, 16)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(32, 16)
        Me.label35.TabIndex = 177
        Me.label35.Text = "D1"
        Me.label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label36
        '
        Me.label36.Location = New System.Drawing.Point(346, 16)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(32, 16)
        Me.label36.TabIndex = 179
        Me.label36.Text = "D3"
        Me.label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label37
        '
        Me.label37.Location = New System.Drawing.Point(378, 16)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(32, 16)
        Me.label37.TabIndex = 180
        Me.label37.Text = "D4"
        Me.label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label38
        '
        Me.label38.Location = New System.Drawing.Point(410, 16)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(32, 16)
        Me.label38.TabIndex = 181
        Me.label38.Text = "D5"
        Me.label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label39
        '
        Me.label39.Location = New System.Drawing.Point(442, 16)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(32, 16)
        Me.label39.TabIndex = 182
        Me.label39.Text = "D6"
        Me.label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label40
        '
        Me.label40.Location = New System.Drawing.Point(474, 16)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(32, 16)
        Me.label40.TabIndex = 183
        Me.label40.Text = "D7"
        Me.label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label41
        '
        Me.label41.Location = New System.Drawing.Point(82, 16)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(64, 16)
        Me.label41.TabIndex = 184
        Me.label41.Text = "Channel"
        Me.label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.label42)
        Me.groupBox3.Controls.Add(Me.txbCycTx_Interval)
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
        Me.groupBox3.Controls.Add(Me.cmbCycTx_Ch)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D1)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D7)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D2)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D6)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D3)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D5)
        Me.groupBox3.Controls.Add(Me.txbCycTx_D4)
        Me.groupBox3.Location = New System.Drawing.Point(26, 168)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(536, 104)
        Me.groupBox3.TabIndex = 173
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "CAN Periodic Tx"
        '
        'label42
        '
        Me.label42.Location = New System.Drawing.Point(448, 16)
        Me.label42.Name = "label42"
        Me.label42.Size = New System.Drawing.Size(72, 16)
        Me.label42.TabIndex = 93
        Me.label42.Text = "Cycle[ms]"
        Me.label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbCycTx_Interval
        '
        Me.txbCycTx_Interval.Location = New System.Drawing.Point(448, 32)
        Me.txbCycTx_Interval.MaxLength = 4
        Me.txbCycTx_Interval.Name = "txbCycTx_Interval"
        Me.txbCycTx_Interval.Size = New System.Drawing.Size(72, 23)
        Me.txbCycTx_Interval.TabIndex = 92
        Me.txbCycTx_Interval.Text = "1000"
        Me.txbCycTx_Interval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'button4
        '
        Me.button4.Location = New System.Drawing.Point(88, 56)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(72, 40)
        Me.button4.TabIndex = 89
        Me.button4.Text = "Update"
        Me.button4.UseVisualStyleBackColor = True
        '
        'label30
        '
        Me.label30.Location = New System.Drawing.Point(16, 56)
        Me.label30.Name = "label30"
        Me.label30.Size = New System.Drawing.Size(64, 16)
        Me.label30.TabIndex = 88
        Me.label30.Text = "Box No"
        Me.label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label24
        '
        Me.label24.Location = New System.Drawing.Point(280, 16)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(32, 16)
        Me.label24.TabIndex = 81
        Me.label24.Text = "D3"
        Me.label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label25
        '
        Me.label25.Location = New System.Drawing.Point(312, 16)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(32, 16)
        Me.label25.TabIndex = 82
        Me.label25.Text = "D4"
        Me.label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label26
        '
        Me.label26.Location = New System.Drawing.Point(344, 16)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(32, 16)
        Me.label26.TabIndex = 83
        Me.label26.Text = "D5"
        Me.label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label27
        '
        Me.label27.Location = New System.Drawing.Point(376, 16)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(32, 16)
        Me.label27.TabIndex = 84
        Me.label27.Text = "D6"
        Me.label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label28
        '
        Me.label28.Location = New System.Drawing.Point(408, 16)
        Me.label28.Name = "label28"
        Me.label28.Size = New System.Drawing.Size(32, 16)
        Me.label28.TabIndex = 85
        Me.label28.Text = "D7"
        Me.label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label29
        '
        Me.label29.Location = New System.Drawing.Point(16, 16)
        Me.label29.Name = "label29"
        Me.label29.Size = New System.Drawing.Size(64, 16)
        Me.label29.TabIndex = 86
        Me.label29.Text = "Channel"
        Me.label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbCycTx_ID
        '
        Me.txbCycTx_ID.Location = New System.Drawing.Point(88, 32)
        Me.txbCycTx_ID.Name = "txbCycTx_ID"
        Me.txbCycTx_ID.Size = New System.Drawing.Size(48, 23)
        Me.txbCycTx_ID.TabIndex = 64
        Me.txbCycTx_ID.Text = "7FF"
        Me.txbCycTx_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_DLC
        '
        Me.txbCycTx_DLC.Location = New System.Drawing.Point(144, 32)
        Me.txbCycTx_DLC.MaxLength = 1
        Me.txbCycTx_DLC.Name = "txbCycTx_DLC"
        Me.txbCycTx_DLC.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_DLC.TabIndex = 65
        Me.txbCycTx_DLC.Text = "8"
        Me.txbCycTx_DLC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D0
        '
        Me.txbCycTx_D0.Location = New System.Drawing.Point(184, 32)
        Me.txbCycTx_D0.MaxLength = 2
        Me.txbCycTx_D0.Name = "txbCycTx_D0"
        Me.txbCycTx_D0.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D0.TabIndex = 66
        Me.txbCycTx_D0.Text = "11"
        Me.txbCycTx_D0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbCycTx_Ch
        '
        Me.cmbCycTx_Ch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCycTx_Ch.FormattingEnabled = True
        Me.cmbCycTx_Ch.Items.AddRange(New Object() {"CAN1", "CAN2"})
        Me.cmbCycTx_Ch.Location = New System.Drawing.Point(16, 32)
        Me.cmbCycTx_Ch.Name = "cmbCycTx_Ch"
        Me.cmbCycTx_Ch.Size = New System.Drawing.Size(64, 23)
        Me.cmbCycTx_Ch.TabIndex = 75
        '
        'txbCycTx_D1
        '
        Me.txbCycTx_D1.Location = New System.Drawing.Point(216, 32)
        Me.txbCycTx_D1.MaxLength = 2
        Me.txbCycTx_D1.Name = "txbCycTx_D1"
        Me.txbCycTx_D1.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D1.TabIndex = 67
        Me.txbCycTx_D1.Text = "22"
        Me.txbCycTx_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D7
        '
        Me.txbCycTx_D7.Location = New System.Drawing.Point(408, 32)
        Me.txbCycTx_D7.MaxLength = 2
        Me.txbCycTx_D7.Name = "txbCycTx_D7"
        Me.txbCycTx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D7.TabIndex = 73
        Me.txbCycTx_D7.Text = "FF"
        Me.txbCycTx_D7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D2
        '
        Me.txbCycTx_D2.Location = New System.Drawing.Point(248, 32)
        Me.txbCycTx_D2.MaxLength = 2
        Me.txbCycTx_D2.Name = "txbCycTx_D2"
        Me.txbCycTx_D2.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D2.TabIndex = 68
        Me.txbCycTx_D2.Text = "33"
        Me.txbCycTx_D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D6
        '
        Me.txbCycTx_D6.Location = New System.Drawing.Point(376, 32)
        Me.txbCycTx_D6.MaxLength = 2
        Me.txbCycTx_D6.Name = "txbCycTx_D6"
        Me.txbCycTx_D6.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D6.TabIndex = 72
        Me.txbCycTx_D6.Text = "DD"
        Me.txbCycTx_D6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D3
        '
        Me.txbCycTx_D3.Location = New System.Drawing.Point(280, 32)
        Me.txbCycTx_D3.MaxLength = 2
        Me.txbCycTx_D3.Name = "txbCycTx_D3"
        Me.txbCycTx_D3.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D3.TabIndex = 69
        Me.txbCycTx_D3.Text = "AA"
        Me.txbCycTx_D3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D5
        '
        Me.txbCycTx_D5.Location = New System.Drawing.Point(344, 32)
        Me.txbCycTx_D5.MaxLength = 2
        Me.txbCycTx_D5.Name = "txbCycTx_D5"
        Me.txbCycTx_D5.Size = New System.Drawing.Size(32, 23)
        Me.txbCycTx_D5.TabIndex = 71
        Me.txbCycTx_D5.Text = "CC"
        Me.txbCycTx_D5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbCycTx_D4
        '
        Me.txbCycTx_D4.Location = New System.Drawing.Point(312, 32)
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
        'groupBox2
        '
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
        Me.groupBox2.Controls.Add(Me.cmbTx_Ch)
        Me.groupBox2.Controls.Add(Me.label13)
        Me.groupBox2.Location = New System.Drawing.Point(26, 96)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(518, 64)
        Me.groupBox2.TabIndex = 172
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "CAN Single Tx"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(184, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(32, 16)
        Me.label3.TabIndex = 13
        Me.label3.Text = "D0"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(216, 16)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(32, 16)
        Me.label4.TabIndex = 14
        Me.label4.Text = "D1"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(280, 16)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(32, 16)
        Me.label6.TabIndex = 16
        Me.label6.Text = "D3"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(312, 16)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(32, 16)
        Me.label7.TabIndex = 17
        Me.label7.Text = "D4"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(344, 16)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(32, 16)
        Me.label8.TabIndex = 18
        Me.label8.Text = "D5"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(376, 16)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(32, 16)
        Me.label9.TabIndex = 19
        Me.label9.Text = "D6"
        Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbTx_D7
        '
        Me.txbTx_D7.Location = New System.Drawing.Point(408, 32)
        Me.txbTx_D7.MaxLength = 2
        Me.txbTx_D7.Name = "txbTx_D7"
        Me.txbTx_D7.Size = New System.Drawing.Size(32, 23)
        Me.txbTx_D7.TabIndex = 20
        Me.txbTx_D7.Text = "FF"
        Me.txbTx_D7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(408, 16)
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
        'cmbTx_Ch
        '
        Me.cmbTx_Ch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTx_Ch.FormattingEnabled = True
        Me.cmbTx_Ch.Items.AddRange(New Object() {"CAN1", "CAN2"})
        Me.cmbTx_Ch.Location = New System.Drawing.Point(16, 32)
        Me.cmbTx_Ch.Name = "cmbTx_Ch"
        Me.cmbTx_Ch.Size = New System.Drawing.Size(64, 23)
        Me.cmbTx_Ch.TabIndex = 36
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(16, 16)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(64, 16)
        Me.label13.TabIndex = 37
        Me.label13.Text = "Channel"
        Me.label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_Ch)
        Me.GroupBox4.Controls.Add(Me.label19)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D7)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D6)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D5)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D4)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D3)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D2)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D1)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_D0)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_DLC)
        Me.GroupBox4.Controls.Add(Me.txbTxCmp_ID)
        Me.GroupBox4.Controls.Add(Me.label16)
        Me.GroupBox4.Controls.Add(Me.txbRxCount)
        Me.GroupBox4.Controls.Add(Me.txbRx_Ch)
        Me.GroupBox4.Controls.Add(Me.label12)
        Me.GroupBox4.Controls.Add(Me.txbRx_D7)
        Me.GroupBox4.Controls.Add(Me.txbRx_D6)
        Me.GroupBox4.Controls.Add(Me.txbRx_D5)
        Me.GroupBox4.Controls.Add(Me.txbRx_D4)
        Me.GroupBox4.Controls.Add(Me.txbRx_D3)
        Me.GroupBox4.Controls.Add(Me.txbRx_D2)
        Me.GroupBox4.Controls.Add(Me.txbRx_D1)
        Me.GroupBox4.Controls.Add(Me.txbRx_D0)
        Me.GroupBox4.Controls.Add(Me.txbRx_DLC)
        Me.GroupBox4.Controls.Add(Me.txbRx_ID)
        Me.GroupBox4.Controls.Add(Me.txbTxCount)
        Me.GroupBox4.Controls.Add(Me.label31)
        Me.GroupBox4.Controls.Add(Me.label32)
        Me.GroupBox4.Controls.Add(Me.label33)
        Me.GroupBox4.Controls.Add(Me.label34)
        Me.GroupBox4.Controls.Add(Me.label35)
        Me.GroupBox4.Controls.Add(Me.label36)
        Me.GroupBox4.Controls.Add(Me.label37)
        Me.GroupBox4.Controls.Add(Me.label38)
        Me.GroupBox4.Controls.Add(Me.label39)
        Me.GroupBox4.Controls.Add(Me.label40)
        Me.GroupBox4.Controls.Add(Me.label41)
        Me.GroupBox4.Location = New System.Drawing.Point(24, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 88)
        Me.GroupBox4.TabIndex = 186
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Retrieve Messages"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblCan2ScheduleEnd)
        Me.GroupBox5.Controls.Add(Me.lblCan1ScheduleEnd)
        Me.GroupBox5.Controls.Add(Me.label45)
        Me.GroupBox5.Controls.Add(Me.cmbCycTx2_Ch)
        Me.GroupBox5.Controls.Add(Me.button6)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.label44)
        Me.GroupBox5.Controls.Add(Me.txbRepeatCount)
        Me.GroupBox5.Controls.Add(Me.label43)
        Me.GroupBox5.Controls.Add(Me.rdoSchedule)
        Me.GroupBox5.Controls.Add(Me.rdoInterval)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Location = New System.Drawing.Point(24, 280)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(600, 128)
        Me.GroupBox5.TabIndex = 187
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Start CAN Periodic / Scheduled Tx"
        '
        'lblCan2ScheduleEnd
        '
        Me.lblCan2ScheduleEnd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCan2ScheduleEnd.Location = New System.Drawing.Point(368, 36)
        Me.lblCan2ScheduleEnd.Name = "lblCan2ScheduleEnd"
        Me.lblCan2ScheduleEnd.Size = New System.Drawing.Size(120, 23)
        Me.lblCan2ScheduleEnd.TabIndex = 238
        Me.lblCan2ScheduleEnd.Text = "CAN2 Schedule End"
        Me.lblCan2ScheduleEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCan1ScheduleEnd
        '
        Me.lblCan1ScheduleEnd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCan1ScheduleEnd.Location = New System.Drawing.Point(368, 12)
        Me.lblCan1ScheduleEnd.Name = "lblCan1ScheduleEnd"
        Me.lblCan1ScheduleEnd.Size = New System.Drawing.Size(120, 23)
        Me.lblCan1ScheduleEnd.TabIndex = 237
        Me.lblCan1ScheduleEnd.Text = "CAN1 Schedule End"
        Me.lblCan1ScheduleEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label45
        '
        Me.label45.Location = New System.Drawing.Point(8, 16)
        Me.label45.Name = "label45"
        Me.label45.Size = New System.Drawing.Size(64, 16)
        Me.label45.TabIndex = 234
        Me.label45.Text = "Channel"
        Me.label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbCycTx2_Ch
        '
        Me.cmbCycTx2_Ch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCycTx2_Ch.FormattingEnabled = True
        Me.cmbCycTx2_Ch.Items.AddRange(New Object() {"CAN1", "CAN2"})
        Me.cmbCycTx2_Ch.Location = New System.Drawing.Point(8, 32)
        Me.cmbCycTx2_Ch.Name = "cmbCycTx2_Ch"
        Me.cmbCycTx2_Ch.Size = New System.Drawing.Size(64, 23)
        Me.cmbCycTx2_Ch.TabIndex = 233
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkSendBox20)
        Me.GroupBox6.Controls.Add(Me.chkSendBox19)
        Me.GroupBox6.Controls.Add(Me.chkSendBox18)
        Me.GroupBox6.Controls.Add(Me.chkSendBox17)
        Me.GroupBox6.Controls.Add(Me.chkSendBox16)
        Me.GroupBox6.Controls.Add(Me.chkSendBox15)
        Me.GroupBox6.Controls.Add(Me.chkSendBox14)
        Me.GroupBox6.Controls.Add(Me.chkSendBox13)
        Me.GroupBox6.Controls.Add(Me.chkSendBox12)
        Me.GroupBox6.Controls.Add(Me.chkSendBox11)
        Me.GroupBox6.Controls.Add(Me.chkSendBox10)
        Me.GroupBox6.Controls.Add(Me.chkSendBox9)
        Me.GroupBox6.Controls.Add(Me.chkSendBox8)
        Me.GroupBox6.Controls.Add(Me.chkSendBox7)
        Me.GroupBox6.Controls.Add(Me.chkSendBox6)
        Me.GroupBox6.Controls.Add(Me.chkSendBox5)
        Me.GroupBox6.Controls.Add(Me.chkSendBox4)
        Me.GroupBox6.Controls.Add(Me.chkSendBox3)
        Me.GroupBox6.Controls.Add(Me.chkSendBox2)
        Me.GroupBox6.Controls.Add(Me.chkSendBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(504, 64)
        Me.GroupBox6.TabIndex = 232
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tx Box"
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
        'label44
        '
        Me.label44.Location = New System.Drawing.Point(256, 32)
        Me.label44.Name = "label44"
        Me.label44.Size = New System.Drawing.Size(86, 15)
        Me.label44.TabIndex = 231
        Me.label44.Text = "※0=Endless"
        '
        'txbRepeatCount
        '
        Me.txbRepeatCount.Location = New System.Drawing.Point(208, 32)
        Me.txbRepeatCount.MaxLength = 3
        Me.txbRepeatCount.Name = "txbRepeatCount"
        Me.txbRepeatCount.Size = New System.Drawing.Size(48, 23)
        Me.txbRepeatCount.TabIndex = 191
        Me.txbRepeatCount.Text = "0"
        Me.txbRepeatCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label43
        '
        Me.label43.AutoSize = True
        Me.label43.Location = New System.Drawing.Point(208, 16)
        Me.label43.Name = "label43"
        Me.label43.Size = New System.Drawing.Size(79, 15)
        Me.label43.TabIndex = 190
        Me.label43.Text = "Repeat Count"
        '
        'rdoSchedule
        '
        Me.rdoSchedule.AutoSize = True
        Me.rdoSchedule.Location = New System.Drawing.Point(96, 40)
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
        Me.rdoInterval.Location = New System.Drawing.Point(96, 16)
        Me.rdoInterval.Name = "rdoInterval"
        Me.rdoInterval.Size = New System.Drawing.Size(93, 19)
        Me.rdoInterval.TabIndex = 188
        Me.rdoInterval.TabStop = True
        Me.rdoInterval.Text = "Interval Send"
        Me.rdoInterval.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(520, 24)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 40)
        Me.Button5.TabIndex = 90
        Me.Button5.Text = "Start"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 508)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.txbCan2Status)
        Me.Controls.Add(Me.txbCan1Status)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txbTx_D6 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_Ch As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents txbTxCmp_D7 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_D6 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_D5 As System.Windows.Forms.TextBox
    Private WithEvents txbCAN1_IdFrom As System.Windows.Forms.TextBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents chkCAN1_Filter As System.Windows.Forms.CheckBox
    Private WithEvents txbCAN1_IdTo As System.Windows.Forms.TextBox
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents chkCAN2_Filter As System.Windows.Forms.CheckBox
    Private WithEvents txbCAN2_IdFrom As System.Windows.Forms.TextBox
    Private WithEvents txbCAN2_IdTo As System.Windows.Forms.TextBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents txbTx_DLC As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D0 As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D1 As System.Windows.Forms.TextBox
    Private WithEvents txbTx_ID As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D2 As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D3 As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D4 As System.Windows.Forms.TextBox
    Private WithEvents txbTx_D5 As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txbTxCmp_D4 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_D3 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents txbTxCmp_D2 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_D1 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_D0 As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_DLC As System.Windows.Forms.TextBox
    Private WithEvents txbTxCmp_ID As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents txbRxCount As System.Windows.Forms.TextBox
    Private WithEvents txbCan2Status As System.Windows.Forms.TextBox
    Private WithEvents txbCan1Status As System.Windows.Forms.TextBox
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents txbRx_Ch As System.Windows.Forms.TextBox
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents txbRx_D7 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D6 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D5 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D4 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D3 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D2 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D1 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_D0 As System.Windows.Forms.TextBox
    Private WithEvents txbRx_DLC As System.Windows.Forms.TextBox
    Private WithEvents txbRx_ID As System.Windows.Forms.TextBox
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents cmbCycTx_BoxNo As System.Windows.Forms.ComboBox
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents label23 As System.Windows.Forms.Label
    Private WithEvents txbTxCount As System.Windows.Forms.TextBox
    Private WithEvents label31 As System.Windows.Forms.Label
    Private WithEvents label32 As System.Windows.Forms.Label
    Private WithEvents label33 As System.Windows.Forms.Label
    Private WithEvents label34 As System.Windows.Forms.Label
    Private WithEvents label35 As System.Windows.Forms.Label
    Private WithEvents label36 As System.Windows.Forms.Label
    Private WithEvents label37 As System.Windows.Forms.Label
    Private WithEvents label38 As System.Windows.Forms.Label
    Private WithEvents label39 As System.Windows.Forms.Label
    Private WithEvents label40 As System.Windows.Forms.Label
    Private WithEvents label41 As System.Windows.Forms.Label
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents label42 As System.Windows.Forms.Label
    Private WithEvents txbCycTx_Interval As System.Windows.Forms.TextBox
    Private WithEvents button6 As System.Windows.Forms.Button
    Private WithEvents button4 As System.Windows.Forms.Button
    Private WithEvents label30 As System.Windows.Forms.Label
    Private WithEvents label24 As System.Windows.Forms.Label
    Private WithEvents label25 As System.Windows.Forms.Label
    Private WithEvents label26 As System.Windows.Forms.Label
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents label28 As System.Windows.Forms.Label
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents txbCycTx_ID As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_DLC As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D0 As System.Windows.Forms.TextBox
    Private WithEvents cmbCycTx_Ch As System.Windows.Forms.ComboBox
    Private WithEvents txbCycTx_D1 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D7 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D2 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D6 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D3 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D5 As System.Windows.Forms.TextBox
    Private WithEvents txbCycTx_D4 As System.Windows.Forms.TextBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents txbTx_D7 As System.Windows.Forms.TextBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents cmbTx_Ch As System.Windows.Forms.ComboBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents label45 As System.Windows.Forms.Label
    Private WithEvents cmbCycTx2_Ch As System.Windows.Forms.ComboBox
    Private WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents chkSendBox20 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox19 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox18 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox17 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox16 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox15 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox14 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox13 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox12 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox11 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox10 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox9 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox8 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox7 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox6 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox5 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox4 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox3 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox2 As System.Windows.Forms.CheckBox
    Private WithEvents chkSendBox1 As System.Windows.Forms.CheckBox
    Private WithEvents label44 As System.Windows.Forms.Label
    Private WithEvents txbRepeatCount As System.Windows.Forms.TextBox
    Private WithEvents label43 As System.Windows.Forms.Label
    Private WithEvents rdoSchedule As System.Windows.Forms.RadioButton
    Private WithEvents rdoInterval As System.Windows.Forms.RadioButton
    Private WithEvents Button5 As System.Windows.Forms.Button
    Private WithEvents lblCan2ScheduleEnd As Label
    Private WithEvents lblCan1ScheduleEnd As Label
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMsgCenter As System.Windows.Forms.TextBox
    Friend WithEvents txtCommPort As System.Windows.Forms.TextBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents cmdDisConnect As System.Windows.Forms.Button
    Friend WithEvents txtNo As System.Windows.Forms.TextBox
    Friend WithEvents txtCon As System.Windows.Forms.TextBox
    Friend WithEvents chkBlink As System.Windows.Forms.CheckBox
    Friend WithEvents chkFlash As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents txtReceive As System.Windows.Forms.TextBox
    Friend WithEvents txtIndex As System.Windows.Forms.TextBox
    Friend WithEvents cmdRead As System.Windows.Forms.Button
    Friend WithEvents txtFromNo As System.Windows.Forms.TextBox
    Friend WithEvents txtSendTime As System.Windows.Forms.TextBox
    Friend WithEvents txtReadCon As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Axalasunsms1 As Axalasun.Axalasunsms


#End Region

<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Axalasunsms1 = New Axalasun.Axalasunsms
        Me.cmdDisConnect = New System.Windows.Forms.Button
        Me.cmdConnect = New System.Windows.Forms.Button
        Me.txtCommPort = New System.Windows.Forms.TextBox
        Me.txtMsgCenter = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdSend = New System.Windows.Forms.Button
        Me.chkFlash = New System.Windows.Forms.CheckBox
        Me.chkBlink = New System.Windows.Forms.CheckBox
        Me.txtCon = New System.Windows.Forms.TextBox
        Me.txtNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtReceive = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtReadCon = New System.Windows.Forms.TextBox
        Me.txtSendTime = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFromNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdRead = New System.Windows.Forms.Button
        Me.txtIndex = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.Axalasunsms1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Axalasunsms1)
        Me.GroupBox1.Controls.Add(Me.cmdDisConnect)
        Me.GroupBox1.Controls.Add(Me.cmdConnect)
        Me.GroupBox1.Controls.Add(Me.txtCommPort)
        Me.GroupBox1.Controls.Add(Me.txtMsgCenter)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "短信设备连接"
        '
        'Axalasunsms1
        '
        Me.Axalasunsms1.ContainingControl = Me
        Me.Axalasunsms1.Enabled = True
        Me.Axalasunsms1.Location = New System.Drawing.Point(300, 36)
        Me.Axalasunsms1.Name = "Axalasunsms1"
        Me.Axalasunsms1.OcxState = CType(resources.GetObject("Axalasunsms1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Axalasunsms1.Size = New System.Drawing.Size(37, 37)
        Me.Axalasunsms1.TabIndex = 5
        '
        'cmdDisConnect
        '
        Me.cmdDisConnect.Enabled = False
        Me.cmdDisConnect.Location = New System.Drawing.Point(384, 32)
        Me.cmdDisConnect.Name = "cmdDisConnect"
        Me.cmdDisConnect.Size = New System.Drawing.Size(64, 24)
        Me.cmdDisConnect.TabIndex = 4
        Me.cmdDisConnect.Text = "断开"
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(296, 32)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(64, 24)
        Me.cmdConnect.TabIndex = 3
        Me.cmdConnect.Text = "连接"
        '
        'txtCommPort
        '
        Me.txtCommPort.Location = New System.Drawing.Point(232, 32)
        Me.txtCommPort.Name = "txtCommPort"
        Me.txtCommPort.Size = New System.Drawing.Size(40, 21)
        Me.txtCommPort.TabIndex = 2
        Me.txtCommPort.Text = "1"
        '
        'txtMsgCenter
        '
        Me.txtMsgCenter.Location = New System.Drawing.Point(112, 32)
        Me.txtMsgCenter.Name = "txtMsgCenter"
        Me.txtMsgCenter.Size = New System.Drawing.Size(96, 21)
        Me.txtMsgCenter.TabIndex = 1
        Me.txtMsgCenter.Text = "+8613800755500"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "短信中心号码："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdSend)
        Me.GroupBox2.Controls.Add(Me.chkFlash)
        Me.GroupBox2.Controls.Add(Me.chkBlink)
        Me.GroupBox2.Controls.Add(Me.txtCon)
        Me.GroupBox2.Controls.Add(Me.txtNo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 192)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "发送短信"
        '
        'cmdSend
        '
        Me.cmdSend.Enabled = False
        Me.cmdSend.Location = New System.Drawing.Point(205, 152)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(56, 24)
        Me.cmdSend.TabIndex = 6
        Me.cmdSend.Text = "发送"
        '
        'chkFlash
        '
        Me.chkFlash.Location = New System.Drawing.Point(148, 153)
        Me.chkFlash.Name = "chkFlash"
        Me.chkFlash.Size = New System.Drawing.Size(48, 24)
        Me.chkFlash.TabIndex = 5
        Me.chkFlash.Text = "免提"
        '
        'chkBlink
        '
        Me.chkBlink.Location = New System.Drawing.Point(80, 152)
        Me.chkBlink.Name = "chkBlink"
        Me.chkBlink.Size = New System.Drawing.Size(56, 26)
        Me.chkBlink.TabIndex = 4
        Me.chkBlink.Text = "闪烁"
        '
        'txtCon
        '
        Me.txtCon.Location = New System.Drawing.Point(80, 56)
        Me.txtCon.Multiline = True
        Me.txtCon.Name = "txtCon"
        Me.txtCon.Size = New System.Drawing.Size(176, 80)
        Me.txtCon.TabIndex = 3
        Me.txtCon.Text = ""
        '
        'txtNo
        '
        Me.txtNo.Location = New System.Drawing.Point(80, 24)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Size = New System.Drawing.Size(168, 21)
        Me.txtNo.TabIndex = 2
        Me.txtNo.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "短信内容："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "手机号码："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtReceive)
        Me.GroupBox3.Location = New System.Drawing.Point(296, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 192)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "接收短信"
        '
        'txtReceive
        '
        Me.txtReceive.Location = New System.Drawing.Point(13, 21)
        Me.txtReceive.Multiline = True
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.Size = New System.Drawing.Size(184, 152)
        Me.txtReceive.TabIndex = 0
        Me.txtReceive.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txtReadCon)
        Me.GroupBox4.Controls.Add(Me.txtSendTime)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txtFromNo)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.cmdRead)
        Me.GroupBox4.Controls.Add(Me.txtIndex)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 288)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(496, 136)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "读短信"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(126, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "条短信"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(208, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 17)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "短信内容："
        '
        'txtReadCon
        '
        Me.txtReadCon.Location = New System.Drawing.Point(280, 56)
        Me.txtReadCon.Multiline = True
        Me.txtReadCon.Name = "txtReadCon"
        Me.txtReadCon.Size = New System.Drawing.Size(200, 72)
        Me.txtReadCon.TabIndex = 7
        Me.txtReadCon.Text = ""
        '
        'txtSendTime
        '
        Me.txtSendTime.Location = New System.Drawing.Point(80, 96)
        Me.txtSendTime.Name = "txtSendTime"
        Me.txtSendTime.Size = New System.Drawing.Size(104, 21)
        Me.txtSendTime.TabIndex = 6
        Me.txtSendTime.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "发送时间："
        '
        'txtFromNo
        '
        Me.txtFromNo.Location = New System.Drawing.Point(80, 64)
        Me.txtFromNo.Name = "txtFromNo"
        Me.txtFromNo.Size = New System.Drawing.Size(104, 21)
        Me.txtFromNo.TabIndex = 4
        Me.txtFromNo.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "来自号码："
        '
        'cmdRead
        '
        Me.cmdRead.Enabled = False
        Me.cmdRead.Location = New System.Drawing.Point(208, 24)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(64, 24)
        Me.cmdRead.TabIndex = 2
        Me.cmdRead.Text = "读短信"
        '
        'txtIndex
        '
        Me.txtIndex.Location = New System.Drawing.Point(84, 23)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.Size = New System.Drawing.Size(32, 21)
        Me.txtIndex.TabIndex = 1
        Me.txtIndex.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "我要读出第"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 453)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "亚商短信控件使用示例(VB.NET版)"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Axalasunsms1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#Region "窗体实现代码"
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        ' Val reads the leading number of the port box, so "3" or "3x" both give 3 and an empty
        ' box gives 0.
        Axalasunsms1.CommPort = Val(txtCommPort.Text)
        ' A return of 0 counts as success here, as with every call to the control in this form.
        If (Axalasunsms1.OpenComm = 0) Then
            Axalasunsms1.SetMsgCenterNo(txtMsgCenter.Text)
            ' Send, read and disconnect become usable only once the port opens; the disconnect
            ' handler reverses these four states.
            cmdConnect.Enabled = False
            cmdDisConnect.Enabled = True
            cmdSend.Enabled = True
            cmdRead.Enabled = True
            MsgBox("设备打开成功")
        Else
            MsgBox("设备打开失败")
        End If
    End Sub

    Private Sub cmdDisConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisConnect.Click
        If (Axalasunsms1.CloseComm = 0) Then
            cmdConnect.Enabled = True
            cmdDisConnect.Enabled = False
            cmdSend.Enabled = False
            cmdRead.Enabled = False
            MsgBox("设备关闭成功")
        Else
            MsgBox("设备关闭失败")
        End If
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' nType starts at 0 and gains one bit per checked option, so both boxes give 2 + 4 = 6 and
        ' neither gives 0.
        Dim nType As Long
        If (chkBlink.Checked = True) Then
            nType = nType + 2
        End If
        If (chkFlash.Checked = True) Then
            nType = nType + 4
        End If
        If (Axalasunsms1.SendMsg(txtNo.Text, txtCon.Text, "", nType, 0) = 0) Then
            MsgBox("发送成功")
        Else
            MsgBox("发送失败")
        End If
    End Sub

    Private Sub Axalasunsms1_OnReceive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Axalasunsms1.OnReceive
        Dim strMsg, strNo, strSmsCenter As String
        Dim timeRecv As Date
        Dim nIndex As Integer

        ' The event carries no message data; the handler fetches it with ReadMsg and shows it only
        ' when the read returns 0.
        If (Axalasunsms1.ReadMsg(strNo, strMsg, strSmsCenter, timeRecv, nIndex) = 0) Then
            ' Each new message overwrites the box, so only the latest one is shown.
            txtReceive.Text = timeRecv & "收到来自" & strNo & "的短信，短信中心号：" & strSmsCenter & "内容：" & strMsg

        End If

    End Sub

    Private Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        Dim strMsg, strNo, strSmsCenter As String
        Dim timeRecv As Date
        Dim nIndex As Integer
        ' Val gives 0 for an empty or non-numeric index box, an index that holds no message.
        If (Axalasunsms1.ReadMsgByIndex(Val(txtIndex.Text), strNo, strMsg, strSmsCenter, timeRecv, nIndex) = 0) Then
            ' On a failed read these fields keep their previous text.
            txtFromNo.Text = strNo
            txtSendTime.Text = timeRecv
            txtReadCon.Text = strMsg
        End If
    End Sub

#End Region


End Class

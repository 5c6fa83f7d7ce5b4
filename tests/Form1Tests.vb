' Drives Form1 as a user does, in a temporary working folder that holds the stand-in modem COM1.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Saved so Dispose can put the process's working folder back after the constructor points it
    ''' at the temporary folder.
    ''' </summary>
    Private ReadOnly strOldDir As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A random name under the temp path gives each test instance its own folder, so sent.txt and
    ''' SIM files never carry over between tests.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly frm As smsdemo_vbnet.Form1

    Public Sub New()
        ' OpenComm fails unless the COM1 folder exists, and the arrival tests write into COM1/sim,
        ' so both are created here in one call.
        Directory.CreateDirectory(Path.Combine(strDir, "COM1", "sim"))
        ' This must come before the form is created, because OpenComm resolves the relative folder
        ' "COM1" against the current directory.
        Environment.CurrentDirectory = strDir
        frm = New smsdemo_vbnet.Form1()
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        Environment.CurrentDirectory = strOldDir
        ' The old working folder is restored first, so the folder being deleted is no longer the
        ' process's current one.
        Directory.Delete(strDir, True)
    End Sub

    Private Function Find(ByVal strName As String) As Control
        ' Searching with True also looks inside nested containers, and index 0 throws if no
        ' control has that name.
        Return frm.Controls.Find(strName, True)(0)
    End Function

    ' Clicks a button, closing each message box that the click shows.
    Private Sub Click(ByVal strName As String)
        ' PerformClick runs synchronously, so a modal message box would block it. This timer ticks
        ' inside that box's message loop and closes every open form except frm.
        Using tmrClose As New Timer With {.Interval = 50}
            AddHandler tmrClose.Tick, Sub()
                                          ' The open forms are copied to an array first, because
                                          ' closing a form changes Application.OpenForms while it
                                          ' is being looped over.
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                              If f IsNot frm Then f.Close()
                                          Next
                                      End Sub
            tmrClose.Start()
            CType(Find(strName), Button).PerformClick()
        End Using
    End Sub

    Private Sub Connect(ByVal strPort As String)
        Find("txtCommPort").Text = strPort
        Click("cmdConnect")
    End Sub

    ''' <summary>
    ''' The first line is the sender's number, the second the SMS centre, and the rest the text,
    ''' matching how ReadMsgByIndex splits the file.
    ''' </summary>
    Private Sub WriteSim(ByVal nIndex As Integer, ByVal ParamArray strLines() As String)
        File.WriteAllLines(Path.Combine(strDir, "COM1", "sim", nIndex & ".txt"), strLines)
    End Sub

    <Fact>
    Public Sub StartShowsWindow()
        Assert.True(frm.Visible)
        Assert.True(Find("cmdConnect").Enabled)
        Assert.False(Find("cmdSend").Enabled)
    End Sub

    <Fact>
    Public Sub ConnectOpensPortOneAndRefusesText()
        Connect("abc")
        Assert.True(Find("cmdConnect").Enabled)
        Assert.False(Find("cmdSend").Enabled)
        Connect("1")
        Assert.False(Find("cmdConnect").Enabled)
        Assert.True(Find("cmdSend").Enabled)
        Assert.True(Find("cmdRead").Enabled)
    End Sub

    <Fact>
    Public Sub DisconnectDisablesSending()
        Connect("1")
        Click("cmdDisConnect")
        Assert.True(Find("cmdConnect").Enabled)
        Assert.False(Find("cmdSend").Enabled)
        Assert.False(Find("cmdRead").Enabled)
    End Sub

    <Fact>
    Public Sub SendWritesTypeAndCentreAndSkipsEmptyNumber()
        Find("txtMsgCenter").Text = "+8613800100500"
        Connect("1")
        Find("txtNo").Text = "13800138000"
        Find("txtCon").Text = "你好"
        CType(Find("chkBlink"), CheckBox).Checked = True
        CType(Find("chkFlash"), CheckBox).Checked = True
        Click("cmdSend")
        Find("txtNo").Text = ""
        ' SendMsg returns 1 with an empty number and writes nothing, so sent.txt must hold only
        ' the first send.
        Click("cmdSend")
        Dim strSent() As String = File.ReadAllLines(Path.Combine(strDir, "COM1", "sent.txt"))
        Assert.Single(strSent)
        ' Each sent.txt line is timestamp, number, centre, type, option and text joined by tabs.
        ' Skip(1) drops the timestamp, which changes from run to run.
        Assert.Equal({"13800138000", "+8613800100500", "6", "0", "你好"}, strSent(0).Split(vbTab).Skip(1))
    End Sub

    <Fact>
    Public Sub ArrivingMessageShowsInReceiveBox()
        ' Index 1 exists before connecting, so OpenComm starts nNext at 2 and this stored message
        ' raises no OnReceive.
        WriteSim(1, "13900000001", "+8613800100500", "stored before")
        Connect("1")
        ' Written after connecting at index 2, this is the index the poll timer checks every 500
        ' ms, so it raises OnReceive.
        WriteSim(2, "13911111111", "+8613800999999", "新消息")
        Dim tEnd As Date = Now.AddSeconds(10)
        ' Timer ticks need the message loop, hence DoEvents. The 10-second limit stops the test
        ' from hanging if nothing arrives.
        While Find("txtReceive").Text = "" AndAlso Now < tEnd
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Dim strShown As String = Find("txtReceive").Text
        Assert.Contains("13911111111", strShown)
        Assert.Contains("+8613800999999", strShown)
        Assert.EndsWith("新消息", strShown)
    End Sub

    <Fact>
    Public Sub ReadByIndexFillsFieldsAndMissingOrEmptyIndexLeavesThem()
        WriteSim(1, "13900000001", "+8613800100500", "first")
        WriteSim(2, "13900000002", "+8613800100500", "second", "line two")
        Connect("1")
        Find("txtIndex").Text = "2"
        Click("cmdRead")
        Assert.Equal("13900000002", Find("txtFromNo").Text)
        Assert.Equal("second" & vbCrLf & "line two", Find("txtReadCon").Text)
        Assert.NotEqual("", Find("txtSendTime").Text)
        ' Index 3 has no file and an empty index is no number, so neither read may change the
        ' fields filled from index 2.
        Find("txtIndex").Text = "3"
        Click("cmdRead")
        Find("txtIndex").Text = ""
        Click("cmdRead")
        Assert.Equal("13900000002", Find("txtFromNo").Text)
        Assert.Equal("second" & vbCrLf & "line two", Find("txtReadCon").Text)
    End Sub
End Class

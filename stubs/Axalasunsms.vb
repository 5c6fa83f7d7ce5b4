' Stand-in for the Axalasun SMS ActiveX control and the GSM modem behind it: neither can be had here.
' The modem on COM port n is the folder COMn in the working folder: SendMsg appends to COMn/sent.txt,
' the SIM's stored messages are COMn/sim/<index>.txt (number, SMS centre, then the text), and the file
' of the next index appearing there while the port is open is a message arriving (OnReceive).
' Every call returns 0 on success and 1 on failure.

Public Class Axalasunsms
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public Event OnReceive(ByVal sender As Object, ByVal e As EventArgs)

    Public Property ContainingControl As ContainerControl
    Public Property OcxState As AxHost.State
    Public Property CommPort As Integer

    Private strPortDir As String
    Private strMsgCenter As String = ""
    Private nNewest, nNext As Integer
    Private WithEvents tmrPoll As New Timer With {.Interval = 500}

    Public Sub New()
        ' The control draws nothing, and must not cover the buttons beneath it.
        Visible = False
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Public Function OpenComm() As Integer
        Dim strDir As String = "COM" & CommPort
        If Not Directory.Exists(strDir) Then Return 1
        strPortDir = strDir
        nNewest = 0
        nNext = 1
        While File.Exists(SimFile(nNext))
            nNext = nNext + 1
        End While
        tmrPoll.Start()
        Return 0
    End Function

    Public Function CloseComm() As Integer
        If strPortDir Is Nothing Then Return 1
        tmrPoll.Stop()
        strPortDir = Nothing
        Return 0
    End Function

    Public Function SetMsgCenterNo(ByVal strNo As String) As Integer
        If strPortDir Is Nothing Then Return 1
        strMsgCenter = strNo
        Return 0
    End Function

    Public Function SendMsg(ByVal strNo As String, ByVal strMsg As String, ByVal strSmsCenter As String, ByVal nType As Integer, ByVal nOption As Integer) As Integer
        If strPortDir Is Nothing OrElse strNo = "" Then Return 1
        If strSmsCenter = "" Then strSmsCenter = strMsgCenter
        File.AppendAllText(Path.Combine(strPortDir, "sent.txt"), String.Join(vbTab, Now.ToString("yyyy-MM-dd HH:mm:ss"), strNo, strSmsCenter, nType, nOption, strMsg) & vbCrLf)
        Return 0
    End Function

    Public Function ReadMsg(ByRef strNo As String, ByRef strMsg As String, ByRef strSmsCenter As String, ByRef timeRecv As Date, ByRef nIndex As Integer) As Integer
        Return ReadMsgByIndex(nNewest, strNo, strMsg, strSmsCenter, timeRecv, nIndex)
    End Function

    Public Function ReadMsgByIndex(ByVal nMsgIndex As Integer, ByRef strNo As String, ByRef strMsg As String, ByRef strSmsCenter As String, ByRef timeRecv As Date, ByRef nIndex As Integer) As Integer
        If strPortDir Is Nothing OrElse Not File.Exists(SimFile(nMsgIndex)) Then Return 1
        Dim strLines() As String = File.ReadAllLines(SimFile(nMsgIndex))
        strNo = strLines(0)
        strSmsCenter = If(strLines.Length > 1, strLines(1), "")
        strMsg = String.Join(vbCrLf, strLines.Skip(2))
        timeRecv = File.GetLastWriteTime(SimFile(nMsgIndex))
        nIndex = nMsgIndex
        Return 0
    End Function

    Private Function SimFile(ByVal nMsgIndex As Integer) As String
        Return Path.Combine(strPortDir, "sim", nMsgIndex & ".txt")
    End Function

    Private Sub tmrPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPoll.Tick
        If File.Exists(SimFile(nNext)) Then
            nNewest = nNext
            nNext = nNext + 1
            RaiseEvent OnReceive(Me, EventArgs.Empty)
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then tmrPoll.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

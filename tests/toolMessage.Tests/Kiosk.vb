Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A temporary working folder with the palette and one screensaver picture, the form
''' started in it, its message boxes closed and kept, and local servers stopped at the end.</summary>
Public Class Kiosk
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "tm" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    Public Form As toolMessage.Form1
    Private ReadOnly servers As New List(Of Process)
    Private ReadOnly oldDir As String = Directory.GetCurrentDirectory()
    Private WithEvents closer As New Timer With {.Interval = 100}

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Dir, "ScreenSaver"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Color_j.col"), Path.Combine(Dir, "Color_j.col"))
        Using bmp As New Bitmap(320, 240)
            bmp.Save(Path.Combine(Dir, "ScreenSaver", "a.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Directory.SetCurrentDirectory(Dir)
        closer.Start()
    End Sub

    Public Function Start() As toolMessage.Form1
        Form = New toolMessage.Form1
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Form AndAlso f.Visible Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Starts a local SMTP server and the form with its mail settings pointed at it;
    ''' returns the folder where the mails land.</summary>
    Public Function StartWithMail() As String
        Dim port As Integer = FreePort()
        Server("-m aiosmtpd -n -l 127.0.0.1:" & port & " -c aiosmtpd.handlers.Mailbox " & Path.Combine(Dir, "mbox"), port)
        Start()
        Form.tbxMail_SMTP.Text = "127.0.0.1"
        Form.nudMailPort.Value = port
        Form.tbxMail_FromAddress.Text = "kiosk@example.com"
        Form.tbxMail_ToAddress.Text = "staff@example.com"
        Return Path.Combine(Dir, "mbox", "new")
    End Function

    ''' <summary>Starts a local FTP server and the form with its FTP settings pointed at it;
    ''' returns the server folder that the settings name.</summary>
    Public Function StartWithFtp() As String
        Dim port As Integer = FreePort()
        Dim root As String = Directory.CreateDirectory(Path.Combine(Dir, "ftp", "up")).Parent.FullName
        Server("-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -d " & root & " -u user -P pass", port)
        Start()
        Form.tbxAddress_FTP.Text = "127.0.0.1:" & port
        Form.tbxUserName_FTP.Text = "user"
        Form.tbxPassWord_FTP.Text = "pass"
        Form.tbxSaverFolder.Text = "up"
        Return Path.Combine(root, "up")
    End Function

    ''' <summary>Puts old1.jpg to old3.jpg, one to three days old, into a folder of the working
    ''' folder.</summary>
    Public Sub OldJpegs(folder As String)
        For i As Integer = 1 To 3
            File.WriteAllText(Path.Combine(Dir, folder, "old" & i & ".jpg"), "x")
            File.SetLastWriteTime(Path.Combine(Dir, folder, "old" & i & ".jpg"), Now.AddDays(-i))
        Next
    End Sub

    ''' <summary>Raises an event through the control's own On… method, as a user's action does,
    ''' also on a button that loadNG disabled.</summary>
    Public Shared Sub Raise(target As Object, onMethod As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Public Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Starts a Python server module on 127.0.0.1 and waits until its port answers.</summary>
    Private Sub Server(args As String, port As Integer)
        servers.Add(Process.Start(New ProcessStartInfo("/usr/bin/python3", args) With {.UseShellExecute = False}))
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Return
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        closer.Stop()
        For Each p As Process In servers
            p.Kill()
        Next
        Directory.SetCurrentDirectory(oldDir)
    End Sub
End Class

' Stand-in for AForge.Video, AForge.Video.DirectShow and AForge.Video.VFW (a camera device
' library, not served here): one simulated camera that draws its own frames. Only the members
' that Form1 calls.
Imports System.Drawing
Imports System.Threading

Namespace Video

    Public Class NewFrameEventArgs
        Inherits EventArgs

        Public Sub New(frame As Bitmap)
            Me.Frame = frame
        End Sub

        Public ReadOnly Property Frame As Bitmap
    End Class

    Public Delegate Sub NewFrameEventHandler(sender As Object, eventArgs As NewFrameEventArgs)

End Namespace

Namespace Video.DirectShow

    Public Class FilterCategory
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
    End Class

    Public Class FilterInfo
        Public Sub New(name As String, monikerString As String)
            Me.Name = name
            Me.MonikerString = monikerString
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
    End Class

    ''' <summary>Lists the devices of a category: the stand-in has one camera.</summary>
    Public Class FilterInfoCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of FilterInfo)

        Public Sub New(category As Guid)
            MyBase.New(New List(Of FilterInfo))
            If category = FilterCategory.VideoInputDevice Then
                Items.Add(New FilterInfo("Simulated Camera", "@device:sim:camera0"))
            End If
        End Sub
    End Class

    ''' <summary>Raises NewFrame from a background thread with a freshly drawn 640x480 picture
    ''' (time and frame counter) five times a second until SignalToStop.</summary>
    Public Class VideoCaptureDevice
        Private ReadOnly moniker As String
        Private worker As Thread
        Private stopRequested As Boolean

        Public Event NewFrame As Video.NewFrameEventHandler

        Public Sub New(deviceMoniker As String)
            moniker = deviceMoniker
        End Sub

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return worker IsNot Nothing AndAlso worker.IsAlive
            End Get
        End Property

        Public Sub Start()
            If IsRunning Then Return
            stopRequested = False
            worker = New Thread(AddressOf Capture) With {.IsBackground = True}
            worker.Start()
        End Sub

        Public Sub SignalToStop()
            stopRequested = True
        End Sub

        Private Sub Capture()
            Dim count As Integer = 0
            Do Until stopRequested
                count += 1
                Using frame As New Bitmap(640, 480)
                    Using g As Graphics = Graphics.FromImage(frame)
                        g.Clear(Color.FromArgb(30, 60, (count * 8) Mod 256))
                        Using fnt As New Font(FontFamily.GenericSansSerif, 28)
                            g.DrawString(moniker & vbCrLf & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") &
                                         vbCrLf & "Frame " & count, fnt, Brushes.White, 20, 180)
                        End Using
                    End Using
                    RaiseEvent NewFrame(Me, New Video.NewFrameEventArgs(frame))
                End Using
                Thread.Sleep(200)
            Loop
        End Sub
    End Class

End Namespace

Namespace Video.VFW

    ''' <summary>Form1 only declares a field of this type.</summary>
    Public Class AVIWriter
    End Class

End Namespace

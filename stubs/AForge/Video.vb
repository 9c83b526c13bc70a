' Stand-in for AForge.Video (NewFrameEventArgs, NewFrameEventHandler) and AForge.Video.DirectShow
' (FilterCategory, FilterInfo, FilterInfoCollection, VideoCaptureDevice). A camera is a device: this
' stand-in lists one camera whose frames are pictures drawn here (time, frame number, moving bar).

Namespace Video
    Public Class NewFrameEventArgs
        Inherits EventArgs
        Private ReadOnly _frame As Bitmap
        Public Sub New(ByVal frame As Bitmap)
            _frame = frame
        End Sub
        Public ReadOnly Property Frame As Bitmap
            Get
                Return _frame
            End Get
        End Property
    End Class

    Public Delegate Sub NewFrameEventHandler(ByVal sender As Object, ByVal eventArgs As NewFrameEventArgs)
End Namespace

Namespace Video.DirectShow
    Public NotInheritable Class FilterCategory
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
    End Class

    Public Class FilterInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
        Public Sub New(ByVal monikerString As String)
            Me.MonikerString = monikerString
            Me.Name = If(monikerString = FilterInfoCollection.MonikerCamera, "Camera (generated picture)", monikerString)
        End Sub
    End Class

    ''' <summary>The devices of a category: one camera for the video input category.</summary>
    Public Class FilterInfoCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of FilterInfo)
        Friend Const MonikerCamera As String = "@device:generated:camera0"
        Public Sub New(ByVal category As Guid)
            MyBase.New(lay(category))
        End Sub
        Private Shared Function lay(ByVal category As Guid) As IList(Of FilterInfo)
            Dim ds As New List(Of FilterInfo)
            If category = FilterCategory.VideoInputDevice Then ds.Add(New FilterInfo(MonikerCamera))
            Return ds
        End Function
    End Class

    ''' <summary>
    ''' Delivers about 10 frames a second after Start, until Stop. The frames come from a window
    ''' timer, so the handlers run on the thread that started the device (the form's). The frame
    ''' bitmap is reused after the handlers return, as the real device does.
    ''' </summary>
    Public Class VideoCaptureDevice
        Public Event NewFrame As NewFrameEventHandler
        Private ReadOnly _source As String
        Private _timer As System.Windows.Forms.Timer
        Private _frame As Bitmap
        Private _n As Integer

        Public Sub New(ByVal deviceMoniker As String)
            _source = deviceMoniker
        End Sub

        Public ReadOnly Property Source As String
            Get
                Return _source
            End Get
        End Property

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return _timer IsNot Nothing
            End Get
        End Property

        Public Sub Start()
            If IsRunning Then Exit Sub
            If _source <> FilterInfoCollection.MonikerCamera Then Throw New ArgumentException("No such video device: " & _source)
            _frame = New Bitmap(640, 480)
            _timer = New System.Windows.Forms.Timer() With {.Interval = 100}
            AddHandler _timer.Tick, AddressOf tick
            _timer.Start()
        End Sub

        Public Sub SignalToStop()
            [Stop]()
        End Sub

        Public Sub WaitForStop()
        End Sub

        Public Sub [Stop]()
            If _timer Is Nothing Then Exit Sub
            _timer.Stop()
            _timer.Dispose()
            _timer = Nothing
            _frame.Dispose()
            _frame = Nothing
        End Sub

        Private Sub tick(ByVal sender As Object, ByVal e As EventArgs)
            If _frame Is Nothing Then Exit Sub
            ve(_frame, _n)
            _n += 1
            RaiseEvent NewFrame(Me, New NewFrameEventArgs(_frame))
        End Sub

        Private Shared Sub ve(ByVal frame As Bitmap, ByVal n As Integer)
            Using g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.FromArgb(40, 60, 90))
                Dim x As Integer = (n * 8) Mod frame.Width
                g.FillRectangle(Brushes.SteelBlue, x, 0, 40, frame.Height)
                g.DrawEllipse(Pens.White, 220, 140, 200, 200)
                Using f As New Font(FontFamily.GenericSansSerif, 20)
                    g.DrawString(DateTime.Now.ToString("HH:mm:ss.f"), f, Brushes.White, 20, 20)
                    g.DrawString("#" & n, f, Brushes.Yellow, 20, 420)
                End Using
            End Using
        End Sub
    End Class
End Namespace

' Stand-in for System.IO.Ports.SerialPort, compiled into MelveFen only off Windows (see
' src/MelveFen.vbproj), where Form1 binds to it before System.dll's port. Mono's port raises no
' DataReceived on Linux and cannot open a pseudo-terminal, and the device cannot be had, so any
' port name reaches the stand-in device in WeatherStation.vb. Only the members Form1 calls.

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits ComponentModel.Component

        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Public Property BaudRate As Integer = 9600
        Public Property StopBits As StopBits = StopBits.One
        Public Property Parity As Parity = Parity.None
        Public Property Encoding As Text.Encoding = Text.Encoding.ASCII
        Public ReadOnly Property IsOpen As Boolean

        Private _portName As String = "COM1"
        Private ReadOnly Device As New MelveFen.WeatherStation
        ' What the device has sent and the program has not read yet.
        Private ReadOnly Incoming As New Text.StringBuilder
        Private ReadOnly Raising As New Object

        Public Sub New(ByVal container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String
            Get
                Return _portName
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then Throw New ArgumentNullException("PortName")
                _portName = value
            End Set
        End Property

        Public Sub Open()
            _IsOpen = True
        End Sub

        Public Sub Close()
            _IsOpen = False
        End Sub

        ''' <summary>Hands the text to the device as one command; its answer is raised as DataReceived.</summary>
        Public Sub Write(ByVal text As String)
            Dim answer As String = Device.Answer(text)
            SyncLock Incoming
                Incoming.Append(answer)
            End SyncLock
            Threading.ThreadPool.QueueUserWorkItem(
                Sub()
                    SyncLock Raising
                        RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs)
                    End SyncLock
                End Sub)
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock Incoming
                    Return Encoding.GetByteCount(Incoming.ToString())
                End SyncLock
            End Get
        End Property

        ''' <summary>Returns the text up to the next line feed, keeping any carriage return before it.</summary>
        Public Function ReadLine() As String
            SyncLock Incoming
                Dim text As String = Incoming.ToString()
                Dim ending As Integer = text.IndexOf(vbLf)
                If ending < 0 Then Throw New TimeoutException("No whole line has arrived.")
                Incoming.Remove(0, ending + 1)
                Return text.Substring(0, ending)
            End SyncLock
        End Function
    End Class

End Namespace

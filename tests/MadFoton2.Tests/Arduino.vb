''' <summary>
''' Starts the Arduino stand-in (stubs/arduino) on /dev/ttyUSB0 and keeps every letter it receives.
''' </summary>
Friend Class Arduino
    Implements IDisposable

    ''' <summary>
    ''' The constructor waits for this path to exist, and Connect types it into the window's port
    ''' box.
    ''' </summary>
    Public Const Port = "/dev/ttyUSB0"
    Private ReadOnly StandIn As Process
    ''' <summary>
    ''' The reader thread appends here while Letters reads it, so both lock on this builder.
    ''' </summary>
    Private ReadOnly Received As New Text.StringBuilder()
    Private ReadOnly Reader As Thread

    Public Sub New()
        Dim Folder = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs one folder at a time from the test binaries until one holds stubs/arduino;
        ' TrimEnd drops the trailing slash so GetDirectoryName yields the parent rather than the
        ' same folder.
        Do Until IO.File.Exists(IO.Path.Combine(Folder, "stubs", "arduino"))
            Folder = IO.Path.GetDirectoryName(Folder.TrimEnd("/"c))
        Loop
        StandIn = Process.Start(New ProcessStartInfo(IO.Path.Combine(Folder, "stubs", "arduino")) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Reader = New Thread(Sub()
                                Dim Letter = StandIn.StandardOutput.BaseStream.ReadByte()
                                Do Until Letter < 0
                                    SyncLock Received
                                        Received.Append(ChrW(Letter))
                                    End SyncLock
                                    Letter = StandIn.StandardOutput.BaseStream.ReadByte()
                                Loop
                            End Sub)
        Reader.Start()
        Do Until IO.File.Exists(Port)
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' The letters received so far, once none has come for a fifth of a second.
    ''' </summary>
    Public Function Letters() As String
        Dim Before As String = Nothing
        Dim Now As String
        ' Returns once two samples 200 ms apart match: samples "A", then "AB", then "AB" return
        ' "AB". With nothing received, VB compares "" equal to Nothing, so the first sample
        ' returns.
        Do
            Thread.Sleep(200)
            SyncLock Received
                Now = Received.ToString()
            End SyncLock
            If Now = Before Then Return Now
            Before = Now
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        kill(StandIn.Id, 15)
        StandIn.WaitForExit()
        Reader.Join()
    End Sub

    <DllImport("libc")>
    Private Shared Function kill(pid As Integer, sig As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function close(fd As Integer) As Integer
    End Function

    ''' <summary>
    ''' What the native stand-ins (stubs/user32.c) print while Action runs.
    ''' </summary>
    Public Shared Function Printed(Action As Action) As String
        Dim Capture = IO.Path.GetTempFileName()
        Using Output As New IO.FileStream(Capture, IO.FileMode.Create)
            ' Points descriptor 1 at the temp file so native output lands there; Finally restores
            ' it even when Action throws.
            Dim Saved = dup(1)
            dup2(CInt(Output.SafeFileHandle.DangerousGetHandle()), 1)
            Try
                Action()
            Finally
                dup2(Saved, 1)
                close(Saved)
            End Try
        End Using
        Return IO.File.ReadAllText(Capture)
    End Function

    ''' <summary>
    ''' Finds the ports on the main window, the stand-in's among them, and connects to it.
    ''' </summary>
    Public Shared Sub Connect(Main As Global.MadFoton2.MadFoton2)
        Main.CboPuertos.Text = Port
        Main.BtnBuscarPuertos.PerformClick()
        Main.BtnConectar.PerformClick()
    End Sub
End Class

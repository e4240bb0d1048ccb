Imports System.Diagnostics

''' <summary>
''' The serial devices of a test: pseudo-terminal pairs made by socat, whose program ends are linked
''' as /dev/ttyUSBn so that SerialPort.GetPortNames lists them, and the stand-in radio on the CAT pair.
''' </summary>
Public Module Devices
    ' TEST_TTY lets runs side by side use their own device names.
    Private ReadOnly Prefix As String = If(Environment.GetEnvironmentVariable("TEST_TTY"), "/dev/ttyUSB")
    Public ReadOnly CatPort As String = Prefix & "0"
    Public ReadOnly Ext1Port As String = Prefix & "1"
    Public ReadOnly PttPort As String = Prefix & "2"
    Public ReadOnly RadioEnd As String = "/tmp/radio" & Prefix.Replace("/", "-")
    Public ReadOnly StateFile As String = RadioEnd & ".state"
    Private ReadOnly started As New List(Of Process)
    Private ReadOnly pairs As New List(Of String)

    ''' <summary>Makes a pair: the program opens programEnd, the test or the radio opens otherEnd.</summary>
    Public Sub Pair(programEnd As String, otherEnd As String)
        If pairs.Contains(otherEnd) Then Return
        ' Links left by a run that was killed point at ended pseudo-terminals.
        File.Delete(programEnd)
        File.Delete(otherEnd)
        pairs.Add(otherEnd)
        pairs.Add(programEnd)
        Run("socat", "pty,raw,echo=0,link=" & programEnd & " pty,raw,echo=0,link=" & otherEnd)
        Program.WaitFor(Function() File.Exists(programEnd) AndAlso File.Exists(otherEnd), 10)
    End Sub

    ''' <summary>Starts the stand-in radio (model ID as its ID reply) on the CAT pair, unless it runs.</summary>
    Public Sub StartRadio(Optional model As String = "0681")
        Pair(CatPort, RadioEnd)
        If started.Any(Function(p) p.StartInfo.Arguments.Contains("radio.exe") AndAlso p.StartInfo.Arguments.Contains(" " & model & " ") AndAlso Not p.HasExited) Then Return
        For Each p In started.Where(Function(x) x.StartInfo.Arguments.Contains("radio.exe") AndAlso Not x.HasExited).ToList()
            p.Kill()
            p.WaitForExit()
        Next
        If File.Exists(StateFile) Then File.Delete(StateFile)
        Run("mono", Path.Combine(RepoDir, "stubs", "radio", "bin", "radio.exe") & " " & RadioEnd & " " & model & " " & StateFile)
        Program.WaitFor(Function() File.Exists(StateFile), 20)
    End Sub

    ''' <summary>A value of the stand-in radio's state table (KEY=VALUE lines of its state file).</summary>
    Public Function RadioState(key As String) As String
        For i = 1 To 20
            Try
                For Each l In File.ReadAllLines(StateFile)
                    If l.StartsWith(key & "=") Then Return l.Substring(key.Length + 1)
                Next
                Return Nothing
            Catch ex As IOException
                Thread.Sleep(50)
            End Try
        Next
        Return Nothing
    End Function

    Private Sub Run(exe As String, args As String)
        Dim psi As New ProcessStartInfo(exe, args) With {.UseShellExecute = False}
        psi.EnvironmentVariables.Remove("LD_PRELOAD")
        started.Add(Process.Start(psi))
    End Sub

    Public Sub StopAll()
        For Each p In started
            Try
                If Not p.HasExited Then p.Kill()
            Catch
            End Try
        Next
        started.Clear()
        For Each l In pairs
            File.Delete(l)
        Next
        pairs.Clear()
    End Sub
End Module

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

''' <summary>Closes the program and the devices after the last test.</summary>
Public Class ProgramFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Stop()
        Devices.StopAll()
    End Sub
End Class

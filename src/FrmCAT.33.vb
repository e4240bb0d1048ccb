' Handles the form's INI settings access through the kernel32 profile functions and its shutdown
' sequence. IniRead and IniWrite wrap GetPrivateProfileString and WritePrivateProfileString and
' turn a zero result into an exception only when asked to. On closing, the form first checks
' Button50's red fore colour as the marker of unsaved settings and may call SaveSettings or cancel
' the close. It then detaches the SerialPort1 data handler, stops the camera and timers, and
' drains or closes the serial ports. FormClosed repeats this cleanup and sends one last command on
' SerialPort1.
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Net.Sockets
Imports System.Net.Http  'Import to httpclient (antenna)
Imports System.Security.Cryptography
Imports NAudio
Imports NAudio.CoreAudioApi
Imports NAudio.Wave.SampleProviders
Imports NAudio.Wave
Imports System.Net.Http.Headers '(antenna)

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This kernel32 Sleep is declared here, but the closing handlers below wait with Thread.Sleep
    ''' instead.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal milliseconds As Long)
    ''' <summary>
    ''' These profile functions are used only through IniRead and IniWrite, which pick the file and
    ''' decide whether a zero result throws.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String,
                                                                              ByVal lpKeyName As String,
                                                                              ByVal lpDefault As String,
                                                                              ByVal lpReturnedString As String,
                                                                              ByVal nSize As Int32,
                                                                              ByVal lpFileName As String) As Int32
    Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String,
                                                                        ByVal lpKeyName As String,
                                                                        ByVal lpString As String,
                                                                        ByVal lpFileName As String) As Int32
    Public isLoading As Boolean = False
    Public Versione As String = "v2.12 2020-2025"
    ''' <summary>
    ''' This is the folder the executable was started from.
    ''' </summary>
    Public AppPath As String = System.Windows.Forms.Application.StartupPath  ' or "." --> speed!
    ''' <summary>
    ''' This is a folder named ftdx101cfg under the current user's Documents folder.
    ''' </summary>
    Public AppPath2 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ftdx101cfg"
    Public receivedData As New System.Text.StringBuilder

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reads one key into a fixed buffer and returns only the characters the API reports it copied.
    ''' A missing key yields lpDefault, so with the default empty string and bRaiseError True, a
    ''' missing key throws.
    ''' </summary>
    Friend Function IniRead(ByVal Filename As String, ByVal Section As String, ByVal Key As String, Optional ByVal lpDefault As String = "", Optional ByVal bRaiseError As Boolean = False) As String
        Dim Buffer As String
        Dim Readden As Integer
        ' The API copies at most 254 characters plus a terminator into this buffer, so longer
        ' stored values come back cut short.
        Buffer = New String(" "c, 255)
        Readden = GetPrivateProfileString(Section, Key, lpDefault, Buffer, Buffer.Length, Filename)
        ' The exception message depends on whether the file exists. With bRaiseError False, a zero
        ' count falls through and an empty string is returned.
        If Readden = 0 And bRaiseError = True Then
            Dim m As String
            If File.Exists(Filename) = False Then
                m = "Impossibile aprire il file INI" & Filename
            Else
                m = "La sezione o la chiave sono errate oppure l’accesso al file non è consentito"
            End If
            Throw New Exception(m)
        Else
            ' The API returns the count without the terminator. For a stored value of COM3 it
            ' returns 4, so Substring(0, 4) drops the trailing spaces from the buffer.
            Return Buffer.Substring(0, Readden)
        End If
    End Function
    ''' <summary>
    ''' Writes one key and reports success as True when the API returns nonzero. It throws only when
    ''' the write fails and bRaiseError is True.
    ''' </summary>
    Friend Function IniWrite(ByVal Filename As String, ByVal Section As String, ByVal Key As String, ByVal Value As String, Optional ByVal bRaiseError As Boolean = False) As Boolean
        Dim Written As Integer
        Written = WritePrivateProfileString(Section, Key, Value, Filename)
        If Written = 0 And bRaiseError = True Then
            Dim m As String
            If File.Exists(Filename) = False Then
                m = "Impossibile aprire il file INI" & Filename
            Else
                m = "Accesso al file non consentito"
            End If
            Throw New Exception(m)
        Else
            Return IIf(Written = 0, False, True)
        End If
    End Function

    ''' <summary>
    ''' Runs before the form closes. A Cancel answer stops the close before any cleanup, so ports,
    ''' timers and the camera stay live.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Detect if unsaved changes exist and ask user what to do
        If Button50.ForeColor = Color.Red Then
            ' Unsaved changes exist, so ask the user
            Dim result As MsgBoxResult = MsgBox("You have unsaved configuration changes. Do you want to save before exiting?", MsgBoxStyle.Exclamation + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Unsaved Changes")

            ' Any answer other than the three cases below also continues into the shutdown steps.
            Select Case result
                Case MsgBoxResult.Yes
                    ' User chose to save settings before exiting
                    SaveSettings()
                Case MsgBoxResult.No
                    ' User chose to discard changes and exit
                    'Continue closing without saving

                Case MsgBoxResult.Cancel
                    ' User chose to cancel closing
                    e.Cancel = True ' Prevent the form from closing
                    Exit Sub
            End Select
        End If
        ' Spegnere is set to 1 before any device is touched, and it is set even if the cleanup
        ' below then fails.
        Spegnere = 1
        ' The handler is removed first, so the bytes drained below are not also handed to
        ' SerialPort1_DataReceived.
        RemoveHandler SerialPort1.DataReceived, AddressOf SerialPort1_DataReceived
        Try
            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Turning Enabled off and then calling Stop have the same effect. Both are done for
            ' each timer.
            If Timer1.Enabled Then Timer1.Enabled = False
            If Timer2.Enabled Then Timer2.Enabled = False
            If Timer4.Enabled Then Timer4.Enabled = False
            If Timer5.Enabled Then Timer5.Enabled = False
            If Timer6.Enabled Then Timer6.Enabled = False
            Timer1.Stop()
            Timer2.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Timer6.Stop()
            System.Windows.Forms.Application.DoEvents()
            If SerialPort1.IsOpen Then
                ' Reads and drops whatever is already waiting on the port. The 500 ms pause lets
                ' bytes still in transit arrive before the buffers are discarded.
                While SerialPort1.BytesToRead > 0
                    Dim dataByte As Integer = SerialPort1.ReadByte()
                End While
                System.Threading.Thread.Sleep(500)
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                System.Windows.Forms.Application.DoEvents()
            End If
            If SerialPort2.IsOpen Then
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()
                ' The button text is reset before the port closes, so the control shows the closed
                ' state while DoEvents repaints.
                Button6.Text = "OPEN COM"
                System.Windows.Forms.Application.DoEvents()
                SerialPort2.Close()
                System.Windows.Forms.Application.DoEvents()
            End If
            If SerialPort3.IsOpen Then
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                Button145.Text = "OPEN COM"
                System.Windows.Forms.Application.DoEvents()
                SerialPort3.Close()
                System.Windows.Forms.Application.DoEvents()
            End If

        Catch ex As Exception
            ' The error is only shown, and e.Cancel is left unset, so the form still closes.
            MessageBox.Show("Error in first FormClosing: " & ex.Message, "Closing Error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the camera, timer and port shutdown after the form has closed. Anything left running
    ''' when FormClosing's Try block was cut short by an exception is stopped here too.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If
            System.Windows.Forms.Application.DoEvents()
            Timer1.Stop()
            Timer2.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Timer6.Stop()
            If SerialPort1.IsOpen Then
                ' SerialPort1 is not closed here. It only receives this command before its buffers
                ' are cleared.
                SerialPort1.Write("MX0" & ";")
                ' DiscardOutBuffer drops bytes not yet sent, so the wait gives the command time to
                ' leave the port first.
                System.Threading.Thread.Sleep(500)
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                System.Threading.Thread.Sleep(500)
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()
            End If
            If SerialPort2.IsOpen Then
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()
                System.Windows.Forms.Application.DoEvents()
                SerialPort2.Close()
                System.Windows.Forms.Application.DoEvents()
            End If
            If SerialPort3.IsOpen Then
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                System.Windows.Forms.Application.DoEvents()
                SerialPort3.Close()
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("Error in last FormClosed: " & ex.Message, "Closed Errore...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class

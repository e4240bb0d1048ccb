' Keeps the state of a WinForms radio-control window and handles its INI settings, shutdown and
' frequency-digit button layout. IniRead and IniWrite wrap the Win32 private-profile API.
' FormClosing may save changed settings, stops timers and the camera, drains serial port 1 and
' closes ports 2 and 3. FormClosed then sends one last command string on port 1 through SafeWrite.
' PosizionaBottoniFreq lines up pairs of up/down buttons over single digits of the two frequency
' labels by measuring rendered text and converting coordinates through screen space.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Runtime
Imports System.Text
Imports System.Net.Http
Imports System.Net.Sockets
Imports NAudio.Wave
Imports NAudio.Lame
Imports AForge
Imports AForge.Controls


Partial Public Class FrmCAT
    Inherits Form

    ''' <summary>
    ''' Two tables of five command strings each. currentCommands is set to one of them, and
    ''' currentCommandIndex steps through that array.
    ''' </summary>
    Private commands As String() = {"EM01", "EM02", "EM03", "EM04", "EM05"}
    Private commands2 As String() = {"EM11", "EM12", "EM13", "EM14", "EM15"}
    Private currentCommands As String()   ' Can be EM01..05 or EM11..15
    Private currentCommandIndex As Integer = 0
    Private receivedResponse As Boolean = False
    Public isLoading As Boolean = True


#Region "VARIABILI e PROPRIETÀ dichiarate"

#Region "AUDIO KEYER - Campi e proprietà"

    Public CATBusy As Boolean = False
    Private SWR_Count As Integer = 0
    ''' <summary>
    ''' ReadOnly keeps the lock object's identity fixed, which SyncLock needs to work across
    ''' threads.
    ''' </summary>
    Private ReadOnly SerialLock As New Object()

    ' BUFFER REGISTRAZIONE E PLAYBACK MEMORIE AUDIO CW
    ' Buffer audio raw per registrazione
    Private recordedBytes As Byte() = Nothing
    ' Lock per accesso sicuro al buffer da thread concorrenti
    Private ReadOnly recLock As New Object
    ' Timer WinForms per lo streaming registrazione/playback
    Private WithEvents recTimer As New Timer With {.Interval = 200}
    ' Stopwatch per la registrazione
    Private ReadOnly recStopwatch As New Stopwatch
    ' Flag di stato
    Private isRecording As Boolean = False
    Private isPlaying As Boolean = False
    ''' <summary>
    ''' Built by plain string concatenation under the user's Documents folder. The folder name is
    ''' different from the one in AppPath3.
    ''' </summary>
    Private keyerPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ftdxCATkeyer"

    'lead
    ' Ritardo in millisecondi prima di enqueue dei dati audio in Transmit
    Private Const TxLeadMs As Integer = 200

    ' --- componenti countdown TX ---
    Private WithEvents txTimer As New Timer
    ''' <summary>
    ''' At 200 ms per tick this timer fires five times a second, while txStopwatch measures the real
    ''' elapsed time independently of tick jitter.
    ''' </summary>
    Private WithEvents txCountTimer As New Timer With {.Interval = 200}
    Private ReadOnly txStopwatch As New Stopwatch      ' misura quanto è trascorso
    Private txTotalSecs As Double = 0.0
    Private isPlayingTx As Boolean = False              ' stato “in riproduzione” 
    Private txPhase As Integer = 0

    Private countdownTarget As Button = Nothing

    Private txKeyBtn As Button = Nothing

    '=============permette di interrompere con la manopola la riproduzione delle memorie=================
    'True = in corso, False = fermato (una volta sola)
    Private txWasInterrupted As Boolean = False

    'Far lampeggiare il bordo di un bottone selezionato
    Private previouslyClickedButton As Button = Nothing

#End Region

    Private heldKey As Keys = Keys.None
    Private modeChanging As Boolean = False

    Private inputVolume As Single = 1.0
    Private monitorVolume As Single = 1.0
    Private txVolume As Single = 1.0

    ''' <summary>
    ''' Keyed by control, each entry holds that control's bounds and font size as one tuple.
    ''' isBaseSaved records whether these have been captured.
    ''' </summary>
    Private baseControlData As New Dictionary(Of Control, (Left As Integer, Top As Integer, Width As Integer, Height As Integer, FontSize As Single))()
    Private isBaseSaved As Boolean = False

    Private isUpdating As Boolean = False

    'PROPORZIONA BOTTONI
    Private StatoTX As Integer = 0
    Private StatoMX As Integer = 0
    Private isProportionalMode As Boolean = True
    ''' <summary>
    ''' Character offsets counted back from the end of a frequency label's text, used by
    ''' AllineaBottoni. With a text such as "014.250.000", offsets 7 and 3 (the dots) are left out,
    ''' so the eight entries land only on digits. Entry i is paired with the i-th button of each
    ''' array passed in.
    ''' </summary>
    Private ReadOnly CifreDaFine As Integer() = {9, 8, 6, 5, 4, 2, 1, 0}
    Private pBoxInfo As New List(Of ClickInfo)()
    Public Versione As String = "v2.17 2020-2026"
    Public Spegnere As Integer
    Private Temperatura As Integer = 0
    Private ATU4mMain As Integer = 0
    Private ATU4mSub As Integer = 0
    Private s As String
    Private SpegniComRS232 As Integer = 0
    Private xxMnu As String = ""
    Private CatBox As New Collection
    Private CatBoxResult As New Collection

    '=============informazioni su mnu=============
    Public MenuVersione As Integer = 0

    '=============path in cui risiede l'app=============
    Public AppPath As String = Application.StartupPath
    ''' <summary>
    ''' Both paths are the Documents folder plus a fixed subfolder name joined with a backslash.
    ''' </summary>
    Public AppPath2 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ftdx101cfg"
    Public AppPath3 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ftdx101keyer"

    '=============rilevazione RTX per configurazione automatica=============
    Public IDrtx As String = "DETECT RTX"

    Public MemoKey As String = ""
    Public MemoKey1 As String = ""
    Public MemoKey2 As String = ""
    Public MemoKey3 As String = ""
    Public NomeKey As String = ""
    Public TxtKey As String = "13579"

    Public RoofingFilter As Integer = 0

    ''' <summary>
    ''' Public, so code outside this form can append to or read the same buffer.
    ''' </summary>
    Public receivedData As New StringBuilder

    '=============informazioni su EX=============
    Public MenuEX As Integer = 0

    '=============ottimizza FM e RTTY=============
    Public MenuRTTY As Integer = 0

    Private toolTip1 As New ToolTip()

    '=============per salvataggio su file della faq scritta=============
    Private previousTextA As String = ""
    Private previousTextB As String = ""

    'Abilita il controllo WIFI. 1=ON, 0=OFF 
    Public WifiON As Integer = 0
    'Variabili per tracciare lo stato dell'antenna
    Private AntennaWifiAttesa As Integer = -1 ' primo valore attesa sconosciuta
    Private AntennaWifiReale As Integer = -1 ' primo valore reale sconosciuto


    '=============Controllo asincrono tramite timer in WIFI ON=============
    Private WithEvents TimerWifiCheck As New Timer With {.Interval = 1000}

    Private wifiCheckBusy As Boolean = False
    Private wifiMismatchCount As Integer = 0
    ''' <summary>
    ''' Shared, so every FrmCAT instance reuses one HttpClient rather than opening new connections
    ''' per request. With a 1500 ms timeout against the 1000 ms TimerWifiCheck interval, a request
    ''' can still be pending when the next tick fires.
    ''' </summary>
    Private Shared ReadOnly WifiHttp As New HttpClient With {.Timeout = TimeSpan.FromMilliseconds(1500)}
    Private wifiLblColorOk As Color = Color.Empty


    '=========auto repeat=======
    Private WithEvents repeatTimer As New Timer()
    ''' <summary>
    ''' Nullable: Nothing means no key is currently being auto-repeated.
    ''' </summary>
    Private currentRepeatKey As Integer? = Nothing
    Private repeatTargetBtn As Button = Nothing

    ''' <summary>
    ''' In VB the bound 12 is the last index, so each array holds 13 colours, indices 0 to 12.
    ''' </summary>
    Private keyBaseBack() As Color = New Color(12) {}
    Private keyBaseFore() As Color = New Color(12) {}
    Private keyBaseCached As Boolean = False

    Private TempCounter As Integer = 0    ' 0=idle, 1=step3(1.5s), 2=step1(0.8s), 3=step2(0.8s)
    ''' <summary>
    ''' Added to every aligned button's Left in AllineaBottoni, shifting it 10.5 pixels left.
    ''' Example: digit centre 200, button width 25 gives 200 - 12.5 - 10.5 = 177.
    ''' </summary>
    Private Const AjusteX As Single = -10.5

    ' Frequenza TX (9 cifre) e VFO in trasmissione per l'antenna WiFi
    Private FrequenzaTXAwifi As String = ""
    Private FrequenzaTXBwifi As String = ""
    Private MAINSUBWiFi As Integer = 0
    ' Cifre di FRxy; (ricezione MAIN/SUB)
    Private VFOA As String = "0"
    Private VFOB As String = "0"
    Private sExtra As String = ""
    ' Porte e velocita' scelte nelle combo
    Private COMBaud1 As String
    Private COMBaud2 As String
    Private COMBaud3 As String
    Private COMPort4 As String
    Private COMportPTT As String
    ' Lettori WAV per la riproduzione TX e monitor
    Private audioReader As WaveFileReader
    Private audioReaderMon As WaveFileReader
    ' Colori originali del tasto F durante la riproduzione TX
    Private txKeyOrigBack As Color
    Private txKeyOrigFore As Color
    ' Bande EQ e pEQ per le finestre EqTAB e pEqTAB
    Public EQtab1FREQ, EQtab1LVL, EQtab1BWTH, EQtab2FREQ, EQtab2LVL, EQtab2BWTH, EQtab3FREQ, EQtab3LVL, EQtab3BWTH As Integer
    Public pEQtab1FREQ, pEQtab1LVL, pEQtab1BWTH, pEQtab2FREQ, pEQtab2LVL, pEQtab2BWTH, pEQtab3FREQ, pEQtab3LVL, pEQtab3BWTH As Integer
    ' Potenza, split e modi letti dalla radio, ripristinati da FrmTune dopo il TUNE
    Public LastPower As String = ""
    Public LastSplit As String = "0"
    Public LastMainMode As String = ""
    Public LastSubMode As String = ""

#End Region

#Region "API - Sleep e INI"

    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal milliseconds As Long)

    ''' <summary>
    ''' Win32 Beep: frequency in hertz, duration in milliseconds; the call blocks until the tone
    ''' ends.
    ''' </summary>
    Private Declare Function Beep Lib "kernel32" (ByVal dwFreq As UInteger, ByVal dwDuration As UInteger) As Boolean

    ' Privato - usato solo da IniRead interno
    Private Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (
        ByVal lpApplicationName As String,
        ByVal lpKeyName As String,
        ByVal lpDefault As String,
        ByVal lpReturnedString As String,
        ByVal nSize As Integer,
        ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Declare without an access modifier is Public in a class, so other code can call this
    ''' directly. IniWrite is the wrapper that adds error reporting.
    ''' </summary>
    Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (
        ByVal lpApplicationName As String,
        ByVal lpKeyName As String,
        ByVal lpString As String,
        ByVal lpFileName As String) As Integer

#End Region

#Region "CONTROLLI"

    ''' <summary>
    ''' Among these are the up/down button pairs that PosizionaBottoniFreq positions over the
    ''' frequency digits.
    ''' </summary>
    Friend WithEvents Button107 As Button
    Friend WithEvents Button108 As Button
    Friend WithEvents Button109 As Button
    Friend WithEvents Button110 As Button
    Friend WithEvents Button111 As Button
    Friend WithEvents Button112 As Button
    Friend WithEvents Button113 As Button
    Friend WithEvents Button114 As Button
    Friend WithEvents Button115 As Button
    Friend WithEvents Button116 As Button
    Friend WithEvents Button117 As Button
    Friend WithEvents Button118 As Button
    Friend WithEvents Button119 As Button
    Friend WithEvents Button120 As Button
    Friend WithEvents Button121 As Button
    Friend WithEvents Button122 As Button
    Friend WithEvents Button123 As Button
    Friend WithEvents Button124 As Button
    Friend WithEvents Button125 As Button
    Friend WithEvents Button126 As Button
    Friend WithEvents Button127 As Button
    Friend WithEvents Button128 As Button
    Friend WithEvents Button129 As Button
    Friend WithEvents Button130 As Button
    Friend WithEvents Button131 As Button
    Friend WithEvents Button132 As Button
    Friend WithEvents Button133 As Button
#End Region

    ''' <summary>
    ''' InitializeComponent has to run first so the designer-created controls exist before any
    ''' handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "SCRITTURA E LETTURA SU FILE INI"

    ''' <summary>
    ''' Read Data Value From INI File
    ''' </summary>
    ''' <param name="Section"></param>
    ''' <param name="Key"></param>
    ''' <param name="Filename"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function IniRead(ByVal Filename As String, ByVal Section As String, ByVal Key As String, Optional ByVal lpDefault As String = "", Optional ByVal bRaiseError As Boolean = False) As String
        Dim sRead As String

        ' A fixed 255-character buffer that the API fills in place. A longer stored value comes
        ' back cut down to what fits, minus the terminator.
        sRead = New String(" "c, 255)

        ' The return is the number of characters copied, not counting the terminator. When the key
        ' is missing the API copies lpDefault instead, so the error branch below fires only when
        ' the resulting value is empty.
        Dim iLength As Integer = GetPrivateProfileString(Section, Key, lpDefault, sRead, sRead.Length, Filename)

        If iLength = 0 AndAlso bRaiseError Then
            Dim msg As String
            If IO.File.Exists(Filename) = False Then
                msg = "Impossibile aprire il file INI" & Filename
            Else
                msg = "La sezione o la chiave sono errate oppure l’accesso al file non è consentito"
            End If
            Throw New Exception(msg)
        End If

        ' Cutting at iLength drops the terminator and the unused padding spaces of the buffer.
        Return sRead.Substring(0, iLength)
    End Function

    '**************************************************************************************

    ''' <summary>
    ''' Write Data To INI File
    ''' </summary>
    ''' <param name="Section"></param>
    ''' <param name="Key"></param>
    ''' <param name="Value"></param>
    ''' <param name="Filename"></param>
    ''' <remarks></remarks>
    Friend Function IniWrite(ByVal Filename As String, ByVal Section As String, ByVal Key As String, ByVal Value As String, Optional ByVal bRaiseError As Boolean = False) As Boolean

        ' The API returns nonzero on success.
        Dim lReturn As Int32 = WritePrivateProfileString(Section, Key, Value, Filename)

        If lReturn = 0 And bRaiseError = True Then
            Dim msg As String
            If IO.File.Exists(Filename) = False Then
                msg = "Impossibile aprire il file INI" & Filename
            Else
                msg = "Accesso al file non consentito"
            End If
            Throw New Exception(msg)
        End If

        ' IIf returns Object, which is converted back to Boolean on return.
        Return IIf(lReturn = 0, False, True)

    End Function

#End Region

#Region "SERIAL CLOSED"

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A red ForeColor on Button50 is the marker for unsaved configuration. Any other colour
        ' skips the prompt entirely.
        If Button50.ForeColor = Color.Red Then
            ' Se il testo del Button50 è rosso, chiedi all'utente se desidera salvare le impostazioni
            Select Case MsgBox("You have unsaved configuration changes. Do you want to save before exiting?",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel,
                               "Unsaved Changes")
                Case MsgBoxResult.Yes
                    ' Salva le impostazioni
                    SaveSettings()
                    ' SaveSettings2 also runs again at the line after this Select, so choosing Yes
                    ' calls it twice.
                    SaveSettings2()

                Case MsgBoxResult.No
                    ' Esci senza salvare

                Case MsgBoxResult.Cancel
                    ' Annulla la chiusura
                    e.Cancel = True
                    ' Leaving here means none of the teardown below runs, so timers, camera and
                    ' ports keep working when the close is cancelled.
                    Exit Sub
            End Select
        End If
        SaveSettings2()
        CleanupAudioKeyerOnExit()
        ' Set to 1 before any timer or port is touched by the teardown below.
        Spegnere = 1
        ' Unhooked first so bytes read while draining below no longer reach the DataReceived
        ' handler.
        RemoveHandler SerialPort1.DataReceived, AddressOf SerialPort1_DataReceived

#Disable Warning IDE0059
        ' Only receives the bytes thrown away by the drain loop.
        Dim rawByte As Integer
#Enable Warning IDE0059

        Try
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            ' Lets pending window messages run after the camera stop, before the timers are
            ' switched off.
            Application.DoEvents()
            If Timer1.Enabled = True Then
                Timer1.Enabled = False
            End If
            If Timer2.Enabled = True Then
                Timer2.Enabled = False
            End If
            If Timer4.Enabled = True Then
                Timer4.Enabled = False
            End If
            If Timer5.Enabled = True Then
                Timer5.Enabled = False
            End If
            If Timer6.Enabled = True Then
                Timer6.Enabled = False
            End If
            Timer1.Stop()
            Timer2.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Timer6.Stop()
            ' The WiFi check timer is stopped only here, not again in FormClosed.
            TimerWifiCheck.Stop()
            Application.DoEvents()

            ' Port 1 is drained but left open, because FormClosed still writes to it afterwards.
            If SerialPort1.IsOpen Then
                ' 0) drain fino a vuoto, aspettando un po’
                While SerialPort1.BytesToRead > 0
                    rawByte = SerialPort1.ReadByte()
                End While
                ' After the drain loop empties what had arrived, the pause lets late bytes come
                ' in, and the discard calls below throw them away.
                Threading.Thread.Sleep(500)  ' dai tempo al buffer di arrivare

                ' 3) nessuna lettura, nessun drain pesante

                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                Application.DoEvents()  ' processa eventuali messaggi WinForms

            End If

            If SerialPort2.IsOpen Then
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()
                ' The button caption is reset before the port closes. Port 3 does the same with
                ' Button145.
                Button6.Text = "OPEN COM"
                Application.DoEvents()
                SerialPort2.Close()
                Application.DoEvents()
            End If
            If SerialPort3.IsOpen Then
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                Button145.Text = "OPEN COM"
                Application.DoEvents()
                SerialPort3.Close()
                Application.DoEvents()
            End If

        Catch ex As Exception
            ' The error is only shown. e.Cancel is not set, so the form still closes.
            MessageBox.Show(
            "Error in first FormClosing: " & ex.Message,
            "Closing Error...",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
        )
        End Try
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            Application.DoEvents()

            Timer1.Stop()
            Timer2.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Timer6.Stop()
            If SerialPort1.IsOpen Then
                ' A fixed command string goes out through SafeWrite. Each 500 ms pause gives the
                ' write and any reply time to pass before the buffers are discarded.
                SafeWrite("MX0;MX;TX0;TX;")
                Threading.Thread.Sleep(500)
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                Threading.Thread.Sleep(500)
                Application.DoEvents()
                Application.DoEvents()
            End If

            If SerialPort2.IsOpen Then
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()
                Application.DoEvents()
                SerialPort2.Close()
                Application.DoEvents()
            End If
            If SerialPort3.IsOpen Then
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                Application.DoEvents()
                SerialPort3.Close()
                Application.DoEvents()
            End If

        Catch ex As Exception
            MessageBox.Show(
            "Error in last FormClosed: " & ex.Message,
            "Closed Errore...",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "CONFERMA COMANDI"

    Private Sub PosizionaBottoniFreq()
        ' Returns if the form is disposed or has no window handle yet, since AllineaBottoni
        ' converts coordinates through real windows.
        If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub

        ' The arrays are ordered to match CifreDaFine: element i of the first array (up) and of
        ' the second (down) both centre on the digit at offset CifreDaFine(i) from the end of the
        ' label text.
        AllineaBottoni(LblQrgA, {Button130, Button126, Button122, Button116, Button114, Button110, Button106, Button102}, {Button131, Button127, Button123, Button119, Button117, Button111, Button107, Button103})
        AllineaBottoni(LblQrgB, {Button132, Button128, Button124, Button120, Button115, Button112, Button108, Button104}, {Button133, Button129, Button125, Button121, Button118, Button113, Button109, Button105})
    End Sub

    Private Sub AllineaBottoni(lbl As Label, su As Button(), giu As Button())
        Try
            Dim t = lbl.Text
            ' Texts shorter than 10 characters or containing "-" leave the buttons where they are.
            If t.Length < 10 OrElse t.Contains("-") Then Exit Sub
            For i = 0 To CifreDaFine.Length - 1
                Dim pos = t.Length - 1 - CifreDaFine(i)
                ' Skips offsets that fall before the text start or on a non-digit, so that pair
                ' keeps its old position.
                If pos < 0 OrElse Not Char.IsDigit(t(pos)) Then Continue For
                Dim cx = CentroCarattereX(lbl, t, pos)
                For Each b In {su(i), giu(i)}
                    ' Goes label client → screen → button parent client, which works even when the
                    ' buttons and the label have different parents.
                    Dim p = b.Parent.PointToClient(lbl.PointToScreen(New Point(cx, 0)))
                    ' Centres the button on the digit and applies AjusteX. The Single result is
                    ' converted implicitly to the Integer Left.
                    b.Left = p.X - b.Width / 2.0F + AjusteX
                Next
            Next
        Catch
        End Try
    End Sub

    Private Function LarghezzaTesto(s As String, f As Font) As Single
        ' An empty string returns 0 without measuring.
        If s.Length = 0 Then Return 0
        Dim flags = TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding
        Dim ms As New Size(Integer.MaxValue, Integer.MaxValue)
        ' MeasureText ignores trailing spaces. Measuring with a trailing "|" and subtracting the
        ' width of "|" alone keeps them, so prefixes ending in a space measure correctly.
        Return TextRenderer.MeasureText(s & "|", f, ms, flags).Width -
               TextRenderer.MeasureText("|", f, ms, flags).Width
    End Function

    Private Function CentroCarattereX(lbl As Label, t As String, i As Integer) As Single
        ' l is the width up to the character and r the width including it, so (l + r) / 2 is the
        ' character's centre measured from the start of the text.
        Dim l = LarghezzaTesto(t.Substring(0, i), lbl.Font)
        Dim r = LarghezzaTesto(t.Substring(0, i + 1), lbl.Font)
        Dim w = LarghezzaTesto(t, lbl.Font)
        Dim off As Single
        Select Case lbl.TextAlign
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                ' The offset is where the text starts inside the label. Right alignment subtracts
                ' right padding; centre alignment ignores padding. Example: ClientSize width 300
                ' and text width 200 centred gives offset 50, and a character spanning 100–120 is
                ' centred at 50 + 110 = 160.
                off = lbl.ClientSize.Width - lbl.Padding.Right - w
            Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                off = (lbl.ClientSize.Width - w) / 2
            Case Else
                ' Left-aligned texts, and any other TextAlign, start after the left padding.
                off = lbl.Padding.Left
        End Select
        Return off + (l + r) / 2
    End Function
#End Region

End Class

' Stand-in for the transceiver (a Yaesu-style radio on its CAT serial port), for running this program under Mono.
' It answers CAT commands on one end of a pseudo-terminal pair made by socat, e.g.
'   socat pty,raw,echo=0,link=/tmp/ttyRADIO pty,raw,echo=0,link=/tmp/ttyCAT
'   mono radio.exe /tmp/ttyCAT [model-id] [state-file] [-v]
' Commands end with ';'. A set ("MD02;") stores its value under the command key ("MD0"); the read form
' ("MD0;") answers "<key><value>;"; an unknown read answers "?;"; sets get no reply.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Threading

Module Radio
    Private ReadOnly State As New SortedDictionary(Of String, String)(StringComparer.Ordinal)
    Private ReadOnly Keys As New List(Of String)
    Private ReadOnly Clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
    Private Model As String = "0681"
    Private StatePath As String = Nothing
    Private Verbose As Boolean = False

    Function Main(args As String()) As Integer
        Dim plain As New List(Of String)
        For Each a In args
            If a = "-v" OrElse a = "--verbose" Then Verbose = True Else plain.Add(a)
        Next
        If plain.Count < 1 Then
            Console.Error.WriteLine("usage: mono radio.exe PTY-PATH [MODEL-ID (0681)] [STATE-FILE] [-v]")
            Return 2
        End If
        Dim path = plain(0)
        If plain.Count > 1 Then Model = plain(1)
        If plain.Count > 2 Then StatePath = plain(2)
        MakeKeys()
        MakeDefaults()
        WriteState()

        Dim port As FileStream = OpenPort(path, 0)
        If port Is Nothing Then
            Console.Error.WriteLine("radio: cannot open " & path)
            Return 1
        End If
        Console.Error.WriteLine("radio: model " & Model & " on " & path)
        Dim buf(1023) As Byte
        Dim line As New StringBuilder
        Do
            Dim n As Integer
            Try
                n = port.Read(buf, 0, buf.Length)
            Catch ex As IOException
                n = 0
            End Try
            If n <= 0 Then
                ' The other side went away: wait up to 10 s for the pty link to come back.
                port.Dispose()
                port = OpenPort(path, 10000)
                If port Is Nothing Then Return 0
                Continue Do
            End If
            For i = 0 To n - 1
                Dim c = Convert.ToChar(buf(i))
                If c = ";"c Then
                    Dim reply = Handle(line.ToString())
                    line.Clear()
                    If reply IsNot Nothing Then
                        Dim b = Encoding.ASCII.GetBytes(reply)
                        port.Write(b, 0, b.Length)
                        port.Flush()
                    End If
                ElseIf c <> vbCr AndAlso c <> vbLf AndAlso c <> ChrW(0) Then
                    line.Append(c)
                End If
            Next
        Loop
    End Function

    Private Function OpenPort(path As String, waitMs As Integer) As FileStream
        Dim waited = 0
        Do
            Try
                Return New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Catch ex As Exception
                If waited >= waitMs Then Return Nothing
            End Try
            Thread.Sleep(500)
            waited += 500
        Loop
    End Function

    Private ReadOnly Property Is991 As Boolean
        Get
            Return Model = "0570" OrElse Model = "0670"
        End Get
    End Property

    ' The read forms the program sends: command letters plus fixed selector digits.
    Private Sub MakeKeys()
        Keys.AddRange(("FA FB IF OI TX MX ID FT ST VS PC AC VX KP PL MG BI FS KS AI AO RT BY XT MS FR MC PS SY " &
            "CF001 CF101 CF000 CF100 CN00 CN10").Split(" "c))
        For Each k In "MD PR NB PA RA SQ RG AG GT SH IS BC NR RL NL ML AN VT RF NA CT PB".Split(" "c)
            Keys.Add(k & "0") : Keys.Add(k & "1")
        Next
        For i = 0 To 9 : Keys.Add("RM" & i.ToString()) : Next
        For i = 0 To 18 : Keys.Add("SS" & i.ToString("00")) : Next
        For Each s In {"00", "01", "10", "11"} : Keys.Add("BP" & s) : Next
        For Each s In {"00", "01", "02", "03", "10", "11", "12", "13"} : Keys.Add("CO" & s) : Next
        For i = 1 To 5
            Keys.Add("KM" & i.ToString()) : Keys.Add("EM0" & i.ToString()) : Keys.Add("EM1" & i.ToString())
        Next
    End Sub

    Private Sub Def(keyList As String, value As String)
        For Each k In keyList.Split(" "c) : State(k) = value : Next
    End Sub

    ' Power-on values in the digit widths the program uses when it sets them.
    Private Sub MakeDefaults()
        Def("ID", Model)
        Def("FA", "014074000") : Def("FB", "007074000") : Def("MD0", "2") : Def("MD1", "1")
        Def("TX MX FT ST VS AI RT XT BI FS VX SY PR0 PR1 NB0 NB1 PA0 PA1 RA0 RA1 GT0 GT1 BC0 BC1 NR0 NR1", "0")
        Def("NA0 NA1 RF0 RF1 CT0 CT1 PB0 PB1 VT0 VT1", "0")
        Def("AN0 AN1", "1")
        Def("PS", "1")
        Def("PC", If(Model = "0840", "1010", "100"))
        Def("AC", "000") : Def("KP", "40") : Def("PL", "050") : Def("MG", "050") : Def("AO", "050")
        Def("KS", "020") : Def("BY", "00") : Def("MS", "00") : Def("FR", "00") : Def("MC", "001")
        Def("SQ0 SQ1 ML0 ML1 CN00 CN10", "000") : Def("RG0 RG1", "255") : Def("AG0 AG1", "128")
        Def("RL0 RL1", "05") : Def("NL0 NL1", "005") : Def("SH0 SH1", "013") : Def("IS0 IS1", "0+0000")
        Def("CF001 CF101", "+0000") : Def("CF000 CF100", "00000")
        Def("BP00 BP01 BP10 BP11", "000") : Def("CO00 CO01 CO02 CO03 CO10 CO11 CO12 CO13", "0000")
        For i = 0 To 18 : State("SS" & i.ToString("00")) = "0" : Next
        For i = 1 To 5
            State("KM" & i.ToString()) = "" : State("EM0" & i.ToString()) = "" : State("EM1" & i.ToString()) = ""
        Next
        ' Menu reads (EXaabbcc, or EXnnn on the FT991) answer "00" until set.
    End Sub

    Private Function FindKey(cmd As String) As String
        If cmd.StartsWith("EX", StringComparison.Ordinal) Then
            Dim n = If(Is991, 3, 6)
            If cmd.Length >= 2 + n AndAlso AllDigits(cmd.Substring(2, n)) Then Return cmd.Substring(0, 2 + n)
            Return Nothing
        End If
        Dim best As String = Nothing
        For Each k In Keys
            If cmd.StartsWith(k, StringComparison.Ordinal) AndAlso (best Is Nothing OrElse k.Length > best.Length) Then best = k
        Next
        ' Letters outside the table: the two letters are the key (e.g. BS11, KY6); an unknown selector
        ' of a known command (e.g. SS22) is not accepted.
        If best Is Nothing AndAlso cmd.Length >= 2 AndAlso Char.IsLetter(cmd(0)) AndAlso Char.IsLetter(cmd(1)) Then
            best = cmd.Substring(0, 2)
            For Each k In Keys
                If k.Length > 2 AndAlso k.StartsWith(best, StringComparison.Ordinal) Then Return Nothing
            Next
        End If
        Return best
    End Function

    Private Function AllDigits(s As String) As Boolean
        For Each c In s
            If Not Char.IsDigit(c) Then Return False
        Next
        Return True
    End Function

    ' One command without its ';'. Returns the reply text or Nothing.
    Private Function Handle(raw As String) As String
        Dim cmd = raw.Trim().ToUpperInvariant()
        If cmd.Length = 0 Then Return Nothing
        Dim reply As String = Nothing
        Dim key = FindKey(cmd)
        If key Is Nothing Then
            reply = "?;"
        ElseIf Action(key) OrElse (key = "BS" AndAlso BandKey(cmd.Substring(2))) Then
            WriteState()
        ElseIf cmd.Length = key.Length Then
            reply = Query(key)
        Else
            Dim value = raw.Trim().Substring(key.Length)
            If Not key.StartsWith("KM", StringComparison.Ordinal) AndAlso Not key.StartsWith("EM", StringComparison.Ordinal) Then
                value = value.Trim().ToUpperInvariant()
            End If
            State(key) = value
            WriteState()
        End If
        If Verbose Then Console.Error.WriteLine("< " & raw & ";" & If(reply Is Nothing, "", "   > " & reply))
        Return reply
    End Function

    ' Commands that do something and take no value (VFO copy/swap, clarifier clear, zero-in).
    Private Function Action(key As String) As Boolean
        Select Case key
            Case "AB" : State("FB") = State("FA") : State("MD1") = State("MD0")
            Case "BA" : State("FA") = State("FB") : State("MD0") = State("MD1")
            Case "SV"
                Dim f = State("FA"), m = State("MD0")
                State("FA") = State("FB") : State("MD0") = State("MD1") : State("FB") = f : State("MD1") = m
            Case "RC" : State("CF001") = "+0000" : State("CF101") = "+0000"
            Case "ZI"
            Case Else : Return False
        End Select
        Return True
    End Function

    ' BSnn band key: the VFO that VS selects (MAIN FA, SUB FB) goes to the band's usual frequency
    ' (nn 00-10: 1.8 to 50 MHz, 11 general coverage, 14-16 the FT991's 144 MHz, 430 MHz and air bands);
    ' the last key is kept as BS.
    Private Function BandKey(band As String) As Boolean
        Dim i = Array.IndexOf("00 01 02 03 04 05 06 07 08 09 10 11 14 15 16".Split(" "c), band)
        If i < 0 Then Return False
        Dim f = "001840000 003573000 005357000 007074000 010136000 014074000 018100000 021074000 024915000 028074000 050313000 009500000 144174000 432174000 118000000".Split(" "c)
        State(If(State("VS") = "1", "FB", "FA")) = f(i)
        State("BS") = band
        Return True
    End Function

    Private Function Query(key As String) As String
        If key = "IF" Then Return "IF" & Info("FA", "MD0", "CF001") & ";"
        If key = "OI" Then Return "OI" & Info("FB", "MD1", "CF101") & ";"
        If key.StartsWith("RM", StringComparison.Ordinal) AndAlso key.Length = 3 Then
            ' A set "RMnvvv;" (no real radio has it) holds meter n at vvv, e.g. a hot or cool TEMP (RM9).
            Dim held As String = Nothing
            If State.TryGetValue(key, held) AndAlso held.Length = 3 Then Return key & held & "000;"
            Return key & Meter(key(2)).ToString("000") & "000;"
        End If
        Dim v As String = Nothing
        If State.TryGetValue(key, v) Then Return key & v & ";"
        If key.StartsWith("EX", StringComparison.Ordinal) Then Return key & "00;"
        Return "?;"
    End Function

    ' mem ch(3) freq(9) clarifier(+0000) rx-clar tx-clar mode vfo/mem ctcss "00" shift
    Private Function Info(freqKey As String, modeKey As String, clarKey As String) As String
        Dim f = State(freqKey).PadLeft(9, "0"c)
        Dim m = State(modeKey)
        Dim clar = State(clarKey)
        If clar.Length <> 5 OrElse (clar(0) <> "+"c AndAlso clar(0) <> "-"c) Then clar = "+0000"
        Return "001" & f.Substring(f.Length - 9) & clar & "0" & "0" & If(m.Length > 0, m.Substring(0, 1), "2") & "0" & "0" & "00" & "0"
    End Function

    Private Function Wave(periodS As Double, phase As Double) As Double
        Return (1 + Math.Sin(2 * Math.PI * Clock.Elapsed.TotalSeconds / periodS + phase)) / 2
    End Function

    ' Meter readings 0-255: S meters wander slowly in receive; PO, ALC, COMP, SWR and IDD rise in transmit.
    Private Function Meter(n As Char) As Integer
        Dim tx = State("TX") <> "0" OrElse State("MX") <> "0"
        Dim pcText = State("PC")
        Dim watts As Integer = 0
        Integer.TryParse(pcText.Substring(Math.Max(0, pcText.Length - 3)), watts)
        Dim full = If(Model = "0682", 200, If(Model = "0840" AndAlso pcText.StartsWith("1", StringComparison.Ordinal), 10, 100))
        Dim pwr = Math.Min(255.0, watts * 255.0 / full)
        Dim v As Double
        Select Case n
            Case "0"c, "1"c : v = If(tx, 0, 30 + 130 * Wave(7, 0))
            Case "2"c : v = If(tx, 0, 20 + 100 * Wave(11, 1))
            Case "3"c : v = If(tx, 40 + 60 * Wave(1.5, 0), 0)
            Case "4"c : v = If(tx, 30 + 50 * Wave(2, 0.5), 0)
            Case "5"c : v = If(tx, pwr * (0.85 + 0.15 * Wave(1.3, 0)), 0)
            Case "6"c : v = If(tx, 20 + 8 * Wave(5, 0), 0)
            Case "7"c : v = If(tx, 20 + 0.6 * pwr * Wave(1.3, 0), 10)
            Case "8"c : v = If(tx, 180, 190) + 3 * Wave(3, 0)
            Case Else : v = 60 + 10 * Wave(60, 0)
        End Select
        Return CInt(Math.Max(0, Math.Min(255, v)))
    End Function

    ' KEY=VALUE lines, sorted by key, replaced in one step so a reader never sees half a file.
    Private Sub WriteState()
        If StatePath Is Nothing Then Return
        Dim sb As New StringBuilder
        For Each kv In State
            sb.Append(kv.Key).Append("="c).Append(kv.Value).Append(vbLf)
        Next
        Dim tmp = StatePath & ".tmp"
        Try
            File.WriteAllText(tmp, sb.ToString())
            If File.Exists(StatePath) Then File.Replace(tmp, StatePath, Nothing) Else File.Move(tmp, StatePath)
        Catch ex As Exception
            Console.Error.WriteLine("radio: state file: " & ex.Message)
        End Try
    End Sub
End Module

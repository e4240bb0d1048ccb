' Stand-in for the NAudio.Lame package, for running this program under Mono. The program uses one thing from
' it (src/FrmCAT.30.vb): New LameMP3FileWriter(path, waveFormat, LAMEPreset.STANDARD, Nothing), a write-only
' Stream that turns the 16-bit PCM written to it into an MP3 file. The encoding is done by Debian's LAME
' library (package libmp3lame0, libmp3lame.so.0) through P/Invoke.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NAudio.Wave

Namespace NAudio.Lame

    ''' <summary>LAME presets; the values are those of lame.h.</summary>
    Public Enum LAMEPreset As Integer
        ''' <summary>VBR, about 190 kbit/s (lame -V2).</summary>
        STANDARD = 1001
    End Enum

    ''' <summary>ID3 tag contents. The program passes Nothing; no tag is written.</summary>
    Public Class ID3TagData
    End Class

    Public Class LameMP3FileWriter
        Inherits Stream

        Private Const LameLib As String = "libmp3lame.so.0"
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_init() As IntPtr
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_set_in_samplerate(gfp As IntPtr, rate As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_set_num_channels(gfp As IntPtr, channels As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_set_preset(gfp As IntPtr, preset As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_init_params(gfp As IntPtr) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_encode_buffer(gfp As IntPtr, left As Short(), right As Short(), samples As Integer, mp3 As Byte(), mp3Size As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_encode_buffer_interleaved(gfp As IntPtr, pcm As Short(), samples As Integer, mp3 As Byte(), mp3Size As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_encode_flush(gfp As IntPtr, mp3 As Byte(), mp3Size As Integer) As Integer
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_get_lametag_frame(gfp As IntPtr, buffer As Byte(), size As UIntPtr) As UIntPtr
        End Function
        <DllImport(LameLib, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function lame_close(gfp As IntPtr) As Integer
        End Function

        Private _lame As IntPtr
        Private _file As FileStream
        Private ReadOnly _channels As Integer
        Private ReadOnly _pending(3) As Byte   ' bytes of an incomplete sample frame between Write calls
        Private _pendingCount As Integer
        Private _mp3 As Byte() = New Byte(8191) {}

        ''' <summary>
        ''' The id3 argument is never read, so no ID3 tag is written even when one is passed, unlike
        ''' NAudio.Lame, which writes the tag it is given.
        ''' </summary>
        Public Sub New(outFileName As String, format As WaveFormat, quality As LAMEPreset, id3 As ID3TagData)
            If format Is Nothing Then Throw New ArgumentNullException(NameOf(format))
            If format.Encoding <> WaveFormatEncoding.Pcm OrElse format.BitsPerSample <> 16 OrElse
               format.Channels < 1 OrElse format.Channels > 2 Then
                Throw New ArgumentException("Only 16-bit PCM mono or stereo can be encoded.", NameOf(format))
            End If
            _channels = format.Channels
            _lame = lame_init()
            If _lame = IntPtr.Zero Then Throw New InvalidOperationException("lame_init failed.")
            Try
                lame_set_in_samplerate(_lame, format.SampleRate)
                lame_set_num_channels(_lame, _channels)
                If lame_set_preset(_lame, CInt(quality)) < 0 OrElse lame_init_params(_lame) < 0 Then
                    Throw New ArgumentException("LAME refused the format or preset.")
                End If
                _file = New FileStream(outFileName, FileMode.Create, FileAccess.Write)
            Catch
                lame_close(_lame)
                _lame = IntPtr.Zero
                Throw
            End Try
        End Sub

        Public Overrides Sub Write(buffer As Byte(), offset As Integer, count As Integer)
            If _lame = IntPtr.Zero Then Throw New ObjectDisposedException(NameOf(LameMP3FileWriter))
            Dim frameBytes As Integer = 2 * _channels
            Dim total As Integer = _pendingCount + count
            Dim frames As Integer = total \ frameBytes
            If frames > 0 Then
                ' Little-endian 16-bit samples: the pending bytes first, then the new ones.
                Dim bytes(frames * frameBytes - 1) As Byte
                Array.Copy(_pending, bytes, _pendingCount)
                Array.Copy(buffer, offset, bytes, _pendingCount, bytes.Length - _pendingCount)
                Dim pcm(frames * _channels - 1) As Short
                System.Buffer.BlockCopy(bytes, 0, pcm, 0, bytes.Length)
                Dim need As Integer = frames * 5 \ 4 + 7200
                If _mp3.Length < need Then _mp3 = New Byte(need - 1) {}
                Dim n As Integer = If(_channels = 2,
                    lame_encode_buffer_interleaved(_lame, pcm, frames, _mp3, _mp3.Length),
                    lame_encode_buffer(_lame, pcm, pcm, frames, _mp3, _mp3.Length))
                If n < 0 Then Throw New IOException("LAME encoding error " & n.ToString() & ".")
                _file.Write(_mp3, 0, n)
            End If
            If frames = 0 Then
                Array.Copy(buffer, offset, _pending, _pendingCount, count)
            Else
                ' The older pending bytes went into this frame run; what is left comes from buffer's end.
                Array.Copy(buffer, offset + count - (total - frames * frameBytes), _pending, 0, total - frames * frameBytes)
            End If
            _pendingCount = total - frames * frameBytes
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If _lame <> IntPtr.Zero Then
                Try
                    If _file IsNot Nothing Then
                        Dim n As Integer = lame_encode_flush(_lame, _mp3, _mp3.Length)
                        If n > 0 Then _file.Write(_mp3, 0, n)
                        ' The first frame is the VBR (Xing/LAME) header; now that the frame count
                        ' is known it is written again over the placeholder at the file's start.
                        Dim tag(4095) As Byte
                        Dim size As Integer = CInt(lame_get_lametag_frame(_lame, tag, New UIntPtr(CUInt(tag.Length))).ToUInt32())
                        If size > 0 AndAlso size <= tag.Length Then
                            _file.Seek(0, SeekOrigin.Begin)
                            _file.Write(tag, 0, size)
                        End If
                        _file.Dispose()
                        _file = Nothing
                    End If
                Finally
                    lame_close(_lame)
                    _lame = IntPtr.Zero
                End Try
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property CanRead As Boolean = False
        Public Overrides ReadOnly Property CanSeek As Boolean = False
        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return _lame <> IntPtr.Zero
            End Get
        End Property

        Public Overrides Sub Flush()
            _file?.Flush()
        End Sub

        Public Overrides ReadOnly Property Length As Long
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Long)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            Throw New NotSupportedException()
        End Function

        Public Overrides Function Seek(offset As Long, origin As SeekOrigin) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub SetLength(value As Long)
            Throw New NotSupportedException()
        End Sub
    End Class

End Namespace

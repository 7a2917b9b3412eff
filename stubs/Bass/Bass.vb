' Stand-in for Un4seen's Bass.Net (the BASS audio library), which is not on NuGet. It keeps the
' members NormeTro's Form1.radio calls. No sound device is driven: each stream handle keeps the
' address it plays and whether it plays, and every change is written to the console.

''' <summary>
''' The BASS functions Form1.radio calls, as shared members like the real library's.
''' </summary>
Public Class Bass
    Private Class Stream
        Public url As String
        Public flags As BASSFlag
        Public playing As Boolean
    End Class

    Private Shared initialized As Boolean
    Private Shared streams As New Dictionary(Of Integer, Stream)
    Private Shared lasthandle As Integer

    ''' <summary>
    ''' Like BASS: False when already initialized.
    ''' </summary>
    Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As BASSInit, ByVal win As IntPtr) As Boolean
        If initialized Then Return False
        initialized = True
        Console.WriteLine("BASS: init device " & device & ", " & freq & " Hz")
        Return True
    End Function

    Public Shared Function BASS_SetConfig(ByVal [option] As BASSConfig, ByVal newvalue As Integer) As Boolean
        Console.WriteLine("BASS: config " & [option].ToString & " = " & newvalue)
        Return True
    End Function

    ''' <summary>
    ''' Returns the new stream's handle, or 0 (as BASS does) before BASS_Init or without an address.
    ''' </summary>
    Public Shared Function BASS_StreamCreateURL(ByVal url As String, ByVal offset As Integer, ByVal flags As BASSFlag, ByVal proc As DOWNLOADPROC, ByVal user As IntPtr) As Integer
        If Not initialized OrElse String.IsNullOrEmpty(url) Then
            Console.WriteLine("BASS: no stream for address """ & url & """")
            Return 0
        End If
        lasthandle += 1
        streams.Add(lasthandle, New Stream With {.url = url, .flags = flags})
        Console.WriteLine("BASS: stream " & lasthandle & " created for " & url)
        Return lasthandle
    End Function

    Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
        If Not streams.ContainsKey(handle) Then Return False
        streams(handle).playing = True
        Console.WriteLine("BASS: stream " & handle & " plays " & streams(handle).url)
        Return True
    End Function

    ''' <summary>
    ''' A stream made with BASS_STREAM_AUTOFREE is freed when stopped, as in BASS.
    ''' </summary>
    Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
        If Not streams.ContainsKey(handle) Then Return False
        streams(handle).playing = False
        Console.WriteLine("BASS: stream " & handle & " stopped (" & streams(handle).url & ")")
        If (streams(handle).flags And BASSFlag.BASS_STREAM_AUTOFREE) <> 0 Then BASS_StreamFree(handle)
        Return True
    End Function

    Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
        If Not streams.Remove(handle) Then Return False
        Console.WriteLine("BASS: stream " & handle & " freed")
        Return True
    End Function
End Class

Public Delegate Sub DOWNLOADPROC(ByVal buffer As IntPtr, ByVal length As Integer, ByVal user As IntPtr)

Public Enum BASSInit
    BASS_DEVICE_DEFAULT = 0
End Enum

Public Enum BASSConfig
    BASS_CONFIG_NET_BUFFER = 12
    BASS_CONFIG_NET_PREBUF = 15
    BASS_CONFIG_NET_PLAYLIST = 21
End Enum

<Flags()> Public Enum BASSFlag
    BASS_STREAM_AUTOFREE = &H40000
    BASS_STREAM_BLOCK = &H100000
End Enum

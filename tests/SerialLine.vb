''' <summary>
''' A serial line for the program: a pty pair made by socat, COMn in the working folder where the
''' program opens it and DEVICEn at the far end, with the decoder stand-in on that end unless the
''' test plays the device itself.
''' </summary>
Friend Class SerialLine
    Implements IDisposable

    Public Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ks64tests")
    Public ReadOnly Device As String
    Public ReadOnly Memory As String = Path.Combine(Folder, "memory.txt")
    Public ReadOnly Decoder As Process
    Private ReadOnly Pair As Process

    Public Sub New(ByVal number As Integer, Optional ByVal withDecoder As Boolean = True)
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Device = Path.Combine(Folder, "DEVICE" & number)
        File.Delete("COM" & number)
        File.Delete(Device)
        Pair = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM" & number & " pty,raw,echo=0,link=" & Device) With {.UseShellExecute = False})
        Do Until File.Exists("COM" & number) AndAlso File.Exists(Device)
            Threading.Thread.Sleep(50)
        Loop
        If withDecoder Then
            Dim exe = Path.Combine(Path.GetDirectoryName(GetType(SerialLine).Assembly.Location), "Decoder.exe")
            Decoder = Process.Start(New ProcessStartInfo("mono", exe & " " & Device & " " & Memory) With {.UseShellExecute = False, .RedirectStandardInput = True})
            Threading.Thread.Sleep(1000)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Decoder IsNot Nothing Then Decoder.Kill()
        Pair.Kill()
    End Sub
End Class

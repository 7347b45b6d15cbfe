' Stand-in for the GSM intercom panel, a device that is not rebuilt here. It opens a
' pseudo-terminal, links it at the port name given (one that Mono's SerialPort.GetPortNames
' lists, such as /dev/ttyUSB0) and answers the program's 20-byte frames as a panel of the given
' type would: "C" probe -> the type, B/V/S -> balance, firmware and signal from its command line,
' W -> 16 bytes stored at a 2-byte address and "P", R -> the 18 bytes stored from an address,
' X (reset) -> "P". Memory starts as 192 (empty) everywhere.
' Usage: mono Panel.exe PORT TYPE BALANCE FIRMWARE SIGNAL
Imports System.Runtime.InteropServices
Imports System.Text

Module Panel

    <StructLayout(LayoutKind.Sequential)>
    Private Structure PollFd
        Public Fd As Integer
        Public Events As Short
        Public REvents As Short
    End Structure

    <DllImport("libc", SetLastError:=True)> Private Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function read(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function write(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function poll(ByRef fds As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function tcgetattr(ByVal fd As Integer, ByVal termios() As Byte) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Sub cfmakeraw(ByVal termios() As Byte)
    End Sub
    <DllImport("libc", SetLastError:=True)> Private Function tcsetattr(ByVal fd As Integer, ByVal actions As Integer, ByVal termios() As Byte) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function symlink(ByVal target As String, ByVal link As String) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function unlink(ByVal path As String) As Integer
    End Function

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100
    Private Const POLLIN As Short = 1

    Private Master As Integer
    Private ReadOnly Memory(65535 + 18) As Byte
    Private PanelType, Balance, Firmware As String
    Private Signal As Byte

    Function Main(ByVal args() As String) As Integer
        If args.Length < 5 Then
            Console.Error.WriteLine("usage: Panel.exe PORT TYPE BALANCE FIRMWARE SIGNAL")
            Return 2
        End If
        PanelType = args(1)
        Balance = args(2)
        Firmware = args(3)
        Signal = CByte(args(4))
        For i As Integer = 0 To Memory.Length - 1
            Memory(i) = 192
        Next

        Master = posix_openpt(O_RDWR Or O_NOCTTY)
        If Master < 0 OrElse grantpt(Master) <> 0 OrElse unlockpt(Master) <> 0 Then
            Console.Error.WriteLine("no pseudo-terminal")
            Return 1
        End If
        Dim SlaveName As String = Marshal.PtrToStringAnsi(ptsname(Master))
        ' The panel keeps the line open itself, so the pty stays up while the program closes its port.
        Dim Slave As Integer = open(SlaveName, O_RDWR Or O_NOCTTY)
        Dim Termios(255) As Byte
        tcgetattr(Slave, Termios)
        cfmakeraw(Termios)
        tcsetattr(Slave, 0, Termios)
        unlink(args(0))
        If symlink(SlaveName, args(0)) <> 0 Then
            Console.Error.WriteLine("cannot link " & args(0))
            Return 1
        End If
        Console.WriteLine(PanelType & " panel on " & args(0) & " (" & SlaveName & ")")

        Dim Frame As New List(Of Byte)
        Dim Buffer(63) As Byte
        Dim Ready As PollFd
        Do
            Ready.Fd = Master
            Ready.Events = POLLIN
            Ready.REvents = 0
            ' A pause between bytes starts a new frame.
            If poll(Ready, 1, 300) <= 0 Then
                Frame.Clear()
                Continue Do
            End If
            Dim Count As Integer = read(Master, Buffer, New IntPtr(Buffer.Length)).ToInt32()
            If Count <= 0 Then
                Threading.Thread.Sleep(50)
                Continue Do
            End If
            For i As Integer = 0 To Count - 1
                Frame.Add(Buffer(i))
                If Frame.Count = 20 Then
                    Answer(Frame.ToArray())
                    Frame.Clear()
                End If
            Next
        Loop
    End Function

    Private Function Checksum(ByVal Frame() As Byte) As Byte
        Dim Sum As Integer = 0
        For i As Integer = 0 To 18
            Sum += Frame(i)
        Next
        Return CByte(Sum Mod 256)
    End Function

    Private Sub Send(ByVal Bytes() As Byte)
        write(Master, Bytes, New IntPtr(Bytes.Length))
    End Sub

    ' A 20-byte reply: header, data from byte 1, 192 as padding, checksum at byte 19.
    Private Sub Reply(ByVal Header As Char, ByVal Data() As Byte)
        Dim Frame(19) As Byte
        Frame(0) = AscW(Header)
        For i As Integer = 1 To 18
            Frame(i) = If(i <= Data.Length, Data(i - 1), CByte(192))
        Next
        Frame(19) = Checksum(Frame)
        Send(Frame)
    End Sub

    Private Sub Answer(ByVal Frame() As Byte)
        Dim Command As Char = ChrW(Frame(0))
        Dim Address As Integer = Frame(1) * 256 + Frame(2)
        If Command = "C"c Then
            Console.WriteLine("C probe")
            Send(Encoding.ASCII.GetBytes(PanelType))
            Return
        End If
        If Checksum(Frame) <> Frame(19) Then
            Console.WriteLine(Command & " bad checksum")
            Return
        End If
        Console.WriteLine(Command & " " & Address)
        Select Case Command
            Case "B"c
                Reply("B"c, Encoding.ASCII.GetBytes(Balance))
            Case "V"c
                Reply("V"c, Encoding.ASCII.GetBytes(Firmware))
            Case "S"c
                Reply("S"c, New Byte() {Signal})
            Case "W"c
                Array.Copy(Frame, 3, Memory, Address, 16)
                Send(Encoding.ASCII.GetBytes("P"))
            Case "R"c
                Dim Data(17) As Byte
                Array.Copy(Memory, Address, Data, 0, 18)
                Reply("R"c, Data)
            Case "X"c
                Send(Encoding.ASCII.GetBytes("P"))
        End Select
    End Sub

End Module

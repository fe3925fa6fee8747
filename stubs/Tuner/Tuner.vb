' Stand-in for the DDS tuner, which this machine lacks. It opens a pseudo-terminal, links its slave
' at the port name and answers as the device:
'   "Y" and five digits: keeps that output level (0 to 16382) and answers it as one line;
'   "G" and nine digits: answers two lines, the reading, then the DDS frequency it set.
' The reading models one carrier at F Hz, received through the 4 MHz offset of the sweep, over a
' width of W Hz around it. Usage: Tuner [port [F [W]]], by default /dev/ttyACM0 7000000 1000000.
' It ends, removing the link, when its standard input closes.
Module Tuner
    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100

    Private Declare Function posix_openpt Lib "libc" (flags As Integer) As Integer
    Private Declare Function grantpt Lib "libc" (fd As Integer) As Integer
    Private Declare Function unlockpt Lib "libc" (fd As Integer) As Integer
    Private Declare Function ptsname Lib "libc" (fd As Integer) As IntPtr
    Private Declare Function open Lib "libc" (path As String, flags As Integer) As Integer
    Private Declare Function read Lib "libc" (fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    Private Declare Function write Lib "libc" (fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    Private Declare Function symlink Lib "libc" (target As String, link As String) As Integer
    Private Declare Function unlink Lib "libc" (path As String) As Integer

    Private level As Long = 16382

    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "/dev/ttyACM0")
        Dim carrier = If(args.Length > 1, Long.Parse(args(1)), 7000000L)
        Dim width = If(args.Length > 2, Long.Parse(args(2)), 1000000L)
        Dim master = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then
            Console.Error.WriteLine("Tuner: no pseudo-terminal")
            Environment.Exit(1)
        End If
        Dim slave = Runtime.InteropServices.Marshal.PtrToStringAnsi(ptsname(master))
        ' Holding the slave open keeps the master readable after the program closes the port.
        open(slave, O_RDWR Or O_NOCTTY)
        If symlink(slave, port) <> 0 Then
            Console.Error.WriteLine("Tuner: cannot link " & port)
            Environment.Exit(1)
        End If
        Dim watcher As New Threading.Thread(
            Sub()
                Console.In.ReadToEnd()
                unlink(port)
                Environment.Exit(0)
            End Sub) With {.IsBackground = True}
        watcher.Start()

        Dim buffer(255) As Byte
        Dim pending = ""
        Do
            Dim count = read(master, buffer, New IntPtr(buffer.Length)).ToInt32()
            If count <= 0 Then Continue Do
            pending &= Text.Encoding.ASCII.GetString(buffer, 0, count)
            Do
                Dim start = pending.IndexOfAny({"Y"c, "G"c})
                If start < 0 Then
                    pending = ""
                    Exit Do
                End If
                pending = pending.Substring(start)
                Dim length = If(pending(0) = "Y"c, 6, 10)
                If pending.Length < length Then Exit Do
                Dim value As Long
                If Not Long.TryParse(pending.Substring(1, length - 1), value) Then
                    pending = pending.Substring(1)
                    Continue Do
                End If
                If pending(0) = "Y"c Then
                    level = value
                    Send(master, level & vbLf)
                Else
                    Dim reading = level * Math.Max(0, width - Math.Abs(value - 4000000 - carrier)) * 1000 \ (16382 * width)
                    Send(master, reading & vbLf & value & vbLf)
                End If
                pending = pending.Substring(length)
            Loop
        Loop
    End Sub

    Private Sub Send(master As Integer, lines As String)
        Dim bytes = Text.Encoding.ASCII.GetBytes(lines)
        write(master, bytes, New IntPtr(bytes.Length))
    End Sub
End Module

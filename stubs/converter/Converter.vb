' Stand-in for the DC/DC converter, a device that can't be had here. It serves one converter on
' the far end of a socat pty pair whose near end is TSConfig's link COMn:
'   socat pty,raw,echo=0,link=COM3 pty,raw,echo=0,link=COM3.converter
'   mono ConverterStandIn.exe COM3.converter [--type TS1600] [--firmware ts2.10] [--boot] [--image FILE]
' --type sets the type (TS1600 by default), --firmware the version ("ts..." is the newer
' firmware, anything else older firmware), --boot starts in the boot loader, and --image is the
' file that keeps the programmed firmware image.
'
' Protocol: every message starts with FE; a reply has the length the program asks for.
'   FE d 1F r v      write register r (20h to 7Fh) with v, for d = 1 or 2; reply: the same 5 bytes,
'                    none for a register named in Mute (a test's converter whose replies get lost).
'   FE "%"           reply FE "%".
'   FE "9"           restart; reply FE "9", and the live state starts again.
'   FE D6 v          maximum output current (register "1") = v at once; reply FE D6 v, then,
'                    200 ms later, a 5-byte report: v, Vout (2), Iout, T1.
'   FE "I"           identify; reply 24 bytes: type, firmware version and serial number, 8 ASCII
'                    characters each, padded with spaces. The boot loader answers firmware "boot".
'   FE "R"           read settings; reply 96 bytes: the register bank, byte i is register 20h + i.
'   FE "M"           live values; reply 14 bytes: Vin (2), Vout (2), Iin, Iout, T1, T2, T3, T4,
'                    switch-on, switch-off and blocking countdowns, pin 2 (1: BMS blocks). Volts
'                    are codes V * 65.1264 / 2.048, high byte first; temperatures are signed bytes.
'   FE "B"           enter the boot loader; reply FE "B".
' Boot loader (the firmware file is raw bytes, at most 32 KB):
'   FE "I"           as above.
'   FE "P" n len data sum   block n (0, 1, ... counted modulo 256) with len data bytes, sum being
'                    the data bytes added modulo 256; reply FE 06 when taken, FE 15 when refused
'                    (out of order, wrong sum, or past the end of the flash).
'   FE "X"           end; reply FE 06 (FE 15 with no block taken), keep the image and restart
'                    into the converter program.

Public Class Converter
    Public ReadOnly Registers(95) As Byte
    Public Image As Byte() = New Byte() {}
    Public BootLoader As Boolean
    Public ConverterType As String = "TS1600"
    Public Firmware As String = "ts2.10"
    Public Serial As String = "16001234"
    Public ImageFile As String
    Public Mute As String = ""
    Private Link, Reply As Stream
    Private Started As Date = Now
    Private LastUpdate As Date = Now
    Private IsOn As Boolean
    Private OnCountdown, OffCountdown, Blocking As Double
    Private Flash As New MemoryStream
    Private NextBlock As Integer

    Public Shared Sub Main(args As String())
        Dim Conv As New Converter
        For i As Integer = 1 To args.Length - 1
            Select Case args(i)
                Case "--type" : i += 1 : Conv.ConverterType = args(i)
                Case "--firmware" : i += 1 : Conv.Firmware = args(i)
                Case "--boot" : Conv.BootLoader = True
                Case "--image" : i += 1 : Conv.ImageFile = args(i)
            End Select
        Next
        Conv.Serve(args(0))
    End Sub

    Public Sub New()
        SetRegister("*", 1 + 4)
        SetRegister("3", 3) : SetRegister("J", 1) : SetRegister("4", 5) : SetRegister("5", 10)
        SetRegister("6", 5) : SetRegister("D", 1) : SetRegister("C", 12) : SetRegister("1", 20)
        SetRegister("2", 75) : SetRegister(">", 2) : SetRegister(",", 128) : SetRegister("/", 128)
        SetWord("E", "F", Code(12.8)) : SetRegister("G", Code(0.5)) : SetRegister("H", 10) : SetRegister("I", 10)
        SetWord("m", "n", 2640) : SetWord("?", "@", CInt(14.4 * 0.0636 / 2.048 * 1024)) : SetRegister("0", 64)
        SetWord("7", "8", Code(12.5)) : SetRegister("9", Code(0.5))
        SetWord(":", ";", Code(12.8)) : SetWord("<", "=", Code(12.2))
        SetWord("`", "a", Code(13.3)) : SetRegister("b", Code(0.2))
        SetRegister("f", 10) : SetRegister("g", 5) : SetRegister("h", 256 - 10)
        SetWord("c", "d", Code(10.5)) : SetRegister("e", 10)
        Restart()
    End Sub

    Public Shared Function Code(Volts As Double) As Integer
        Return CInt(Volts * 65.1264 / 2.048)
    End Function

    Public Function Register(Name As String) As Integer
        Return Registers(AscW(Name) - 32)
    End Function

    Public Sub SetRegister(Name As String, Value As Integer)
        Registers(AscW(Name) - 32) = CByte(Value And 255)
    End Sub

    Private Sub SetWord(High As String, Low As String, Value As Integer)
        SetRegister(High, Value \ 256) : SetRegister(Low, Value Mod 256)
    End Sub

    Private Function Word(High As String, Low As String) As Integer
        Return Register(High) * 256 + Register(Low)
    End Function

    Private Sub Restart()
        Started = Now : LastUpdate = Now
        IsOn = False : OnCountdown = Register("4") : OffCountdown = Register("5") : Blocking = 0
    End Sub

    ''' <summary>Opens the pty and answers the program until the link closes.</summary>
    Public Sub Serve(PtyPath As String)
        Link = New FileStream(PtyPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Reply = New FileStream(PtyPath, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Try
            Do
                If ReadByte() <> &HFE Then Continue Do
                Dim Command As Integer = ReadByte()
                If BootLoader Then Boot(Command) Else Answer(Command)
            Loop
        Catch ex As EndOfStreamException
        Catch ex As IOException
        End Try
    End Sub

    Private Function ReadByte() As Integer
        Dim b As Integer = Link.ReadByte()
        If b < 0 Then Throw New EndOfStreamException()
        Return b
    End Function

    Private Sub Send(ParamArray Bytes As Integer())
        Dim Data As Byte() = Bytes.Select(Function(b) CByte(b And 255)).ToArray()
        Reply.Write(Data, 0, Data.Length)
        Reply.Flush()
    End Sub

    Private Sub Answer(Command As Integer)
        Select Case Command
            Case 1, 2
                Dim Marker As Integer = ReadByte(), Reg As Integer = ReadByte(), Value As Integer = ReadByte()
                If Marker <> &H1F Or Reg < 32 Or Reg > 127 Then Exit Sub
                Registers(Reg - 32) = CByte(Value)
                If Mute.Contains(ChrW(Reg)) Then Exit Sub
                Send(&HFE, Command, Marker, Reg, Value)
            Case AscW("%") : Send(&HFE, Command)
            Case AscW("9") : Restart() : Send(&HFE, Command)
            Case &HD6
                Dim Value As Integer = ReadByte()
                SetRegister("1", Value)
                Send(&HFE, Command, Value)
                Threading.Thread.Sleep(200)
                Dim Values As Byte() = Live()
                Send(Value, Values(2), Values(3), Values(5), Values(6))
            Case AscW("I") : SendIdentity()
            Case AscW("R") : Send(Registers.Select(Function(b) CInt(b)).ToArray())
            Case AscW("M") : Send(Live().Select(Function(b) CInt(b)).ToArray())
            Case AscW("B")
                Send(&HFE, Command)
                BootLoader = True : Flash = New MemoryStream : NextBlock = 0
        End Select
    End Sub

    Private Sub SendIdentity()
        Dim Text As String = ConverterType.PadRight(8) & If(BootLoader, "boot", Firmware).PadRight(8) & Serial.PadRight(8)
        Send(Text.Substring(0, 24).Select(Function(c) AscW(c)).ToArray())
    End Sub

    Private Sub Boot(Command As Integer)
        Select Case Command
            Case AscW("I") : SendIdentity()
            Case AscW("P")
                Dim Number As Integer = ReadByte(), Length As Integer = ReadByte()
                Dim Data(Length - 1) As Byte
                For i As Integer = 0 To Length - 1
                    Data(i) = CByte(ReadByte())
                Next
                Dim Sum As Integer = ReadByte()
                If Number <> NextBlock Or Sum <> (Data.Sum(Function(b) CInt(b)) And 255) Or Flash.Length + Length > 32768 Then
                    Send(&HFE, &H15)
                Else
                    Flash.Write(Data, 0, Length)
                    NextBlock = (NextBlock + 1) And 255
                    Send(&HFE, 6)
                End If
            Case AscW("X")
                If Flash.Length = 0 Then Send(&HFE, &H15) : Exit Sub
                Image = Flash.ToArray()
                If ImageFile IsNot Nothing Then File.WriteAllBytes(ImageFile, Image)
                Send(&HFE, 6)
                BootLoader = False
                Restart()
        End Select
    End Sub

    ''' <summary>
    ''' The live values, from the registers and from the state since the last restart: the input
    ''' battery swings slowly around 13.6 V; the converter switches on after the switch-on delay
    ''' above the undervoltage threshold plus hysteresis, and off (blocking) below the threshold.
    ''' </summary>
    Public Function Live() As Byte()
        Dim Seconds As Double = (Now - LastUpdate).TotalSeconds
        LastUpdate = Now
        Dim Vin As Double = 13.6 + 0.5 * Math.Sin((Now - Started).TotalSeconds / 15)
        Dim Threshold As Double = Word("7", "8") * 2.048 / 65.1264
        If IsOn Then
            OffCountdown = Register("5")
            If Vin < Threshold Then IsOn = False : Blocking = Register("6") : OnCountdown = Register("4")
        ElseIf Blocking > 0 Then
            Blocking = Math.Max(0, Blocking - Seconds)
        ElseIf Vin > Threshold + Register("9") * 2.048 / 65.1264 Then
            OnCountdown = Math.Max(0, OnCountdown - Seconds)
            If OnCountdown = 0 Then IsOn = True
        Else
            OnCountdown = Register("4")
        End If
        Dim VoutSet As Double
        If {"TS1600", "TS800C2", "TS4002", "TS100"}.Contains(ConverterType) Then
            VoutSet = 14.4 - (Word("m", "n") - 2640) * 6.25 / 1000
        Else
            VoutSet = Word("?", "@") * 2.048 / 1024 / 0.0636
        End If
        Dim Vout As Double = If(IsOn, VoutSet, 12.7)
        Dim Iout As Integer = If(IsOn, CInt(Register("1") * 0.8), 0)
        Dim Temp As Integer = 25 + Iout \ 2
        Dim Pin2 As Integer = If((Register(",") And 4) <> 0 And Vin < Threshold, 1, 0)
        Return New Byte() {CByte(Code(Vin) \ 256), CByte(Code(Vin) Mod 256), CByte(Code(Vout) \ 256), CByte(Code(Vout) Mod 256),
            CByte(Iout * Vout / Vin), CByte(Iout), CByte(Temp), CByte(Temp - 3), CByte(Temp - 5), CByte(256 - 4),
            CByte(Math.Ceiling(OnCountdown)), CByte(OffCountdown), CByte(Math.Ceiling(Blocking)), CByte(Pin2)}
    End Function
End Class

' Holds program-wide shared fields and sends fixed projector command frames through the serial
' port owned by Form2. Each command sub first sets the port's baud rate for its model: 115200 for
' the MJ625W subs and 9600 for the SX7500U subs. It then builds a literal byte array and writes a
' fixed count of its bytes. No sub reads a reply or waits, so any pacing between commands is left
' to the callers. Because every call resets the baud rate, commands for both models can be mixed
' on the one port.
Module Module1
    ''' <summary>
    ''' These public module fields can be read or changed by any code in the namespace, and none
    ''' of the command subs below refer to them.
    ''' </summary>
    Public s, m As Integer
    Public COMn, Channel As String

    ''' <summary>
    ''' These are typed Object so they can hold a byte array. Each command sub has a parameter
    ''' of the same name, which shadows the field inside that sub.
    ''' </summary>
    Public tyjOn, tyjOFF, tyjVGA, tyjSP, tyjSSP, tyjDIV As Object
    Public word As String
    Public Mflag, tyjopflag, COMflag1, TimeSetD As Boolean
    Public Data As Int64
    Public Delay, K As Integer
    Public Againopen As String
    Public 自动关闭, aA, aB, aC, aD As Integer
    Public YesOP, NoOP, ChannelF, 一键flag As Boolean
    Public I As Integer
    Public 再开机间隔 As Integer


End Module

Module 明基
    '明基MJ625W
    Public Sub Mj625On(ByVal tyjOn As Object)
        ' Setting BaudRate on an open port takes effect at once, so this frame goes out at
        ' 115200 even if an SX7500U command ran just before.
        Form2.MySerialPort1.BaudRate = 115200

        ' VB array bounds are inclusive, so (9) gives ten elements. Only indices 0 to 8 are
        ' filled and sent, and index 9 stays zero.
        Dim On_buf(9) As Byte
        On_buf(0) = &H6
        On_buf(1) = &H14
        On_buf(2) = &H0
        On_buf(3) = &H3
        On_buf(4) = &H0
        On_buf(5) = &H34
        On_buf(6) = &H11
        On_buf(7) = &H0
        On_buf(8) = &H5C
        ' Assigning to a ByVal parameter only changes the local copy, so the caller's argument
        ' and the Module1 field keep their values.
        tyjOn = On_buf
        ' SerialPort.Write throws if the port is not open, so Form2 must open it before any
        ' command sub runs.
        Form2.MySerialPort1.Write(tyjOn, 0, 9)
    End Sub

    Public Sub Mj625OFF(ByVal tyjOFF As Object)
        Form2.MySerialPort1.BaudRate = 115200

        Dim Off_buf(9) As Byte
        Off_buf(0) = &H6
        Off_buf(1) = &H14
        Off_buf(2) = &H0
        Off_buf(3) = &H3
        Off_buf(4) = &H0
        Off_buf(5) = &H34
        Off_buf(6) = &H11
        Off_buf(7) = &H1
        ' This frame differs from the power-on frame only at indices 7 and 8.
        Off_buf(8) = &H5D
        tyjOFF = Off_buf
        Form2.MySerialPort1.Write(tyjOFF, 0, 9)
    End Sub

    Public Sub Mj625VGA(ByVal tyjVGA As Object)
        Form2.MySerialPort1.BaudRate = 115200

        ' (10) gives eleven elements. Indices 0 to 9 are filled and written, so this frame is
        ' one byte longer than the power frames.
        Dim CH1_buf(10) As Byte
        CH1_buf(0) = &H6
        CH1_buf(1) = &H14
        CH1_buf(2) = &H0
        CH1_buf(3) = &H4
        CH1_buf(4) = &H0
        CH1_buf(5) = &H34
        CH1_buf(6) = &H13
        CH1_buf(7) = &H1
        CH1_buf(8) = &H0
        CH1_buf(9) = &H60
        tyjVGA = CH1_buf
        Form2.MySerialPort1.Write(tyjVGA, 0, 10)
    End Sub

    Public Sub Mj625SP(ByVal tyjSP As Object)
        Form2.MySerialPort1.BaudRate = 115200
        Dim CH2_buf(10) As Byte
        CH2_buf(0) = &H6
        CH2_buf(1) = &H14
        CH2_buf(2) = &H0
        CH2_buf(3) = &H4
        CH2_buf(4) = &H0
        CH2_buf(5) = &H34
        CH2_buf(6) = &H13
        CH2_buf(7) = &H1
        ' Among the MJ625W input frames, only indices 8 and 9 vary.
        CH2_buf(8) = &H4
        CH2_buf(9) = &H64
        tyjSP = CH2_buf
        Form2.MySerialPort1.Write(tyjSP, 0, 10)
    End Sub

    Public Sub Mj625SSP(ByVal tyjSSP As Object)
        Form2.MySerialPort1.BaudRate = 115200

        Dim CH3_buf(10) As Byte
        CH3_buf(0) = &H6
        CH3_buf(1) = &H14
        CH3_buf(2) = &H0
        CH3_buf(3) = &H4
        CH3_buf(4) = &H0
        CH3_buf(5) = &H34
        CH3_buf(6) = &H13
        CH3_buf(7) = &H1
        CH3_buf(8) = &H5
        CH3_buf(9) = &H65
        tyjSSP = CH3_buf
        Form2.MySerialPort1.Write(tyjSSP, 0, 10)

    End Sub

    Public Sub Mj625DIV(ByVal tyjDIV As Object)
        Form2.MySerialPort1.BaudRate = 115200

        Dim CH4_buf(10) As Byte
        CH4_buf(0) = &H6
        CH4_buf(1) = &H14
        CH4_buf(2) = &H0
        CH4_buf(3) = &H4
        CH4_buf(4) = &H0
        CH4_buf(5) = &H34
        CH4_buf(6) = &H13
        CH4_buf(7) = &H1
        CH4_buf(8) = &H1
        CH4_buf(9) = &H61
        tyjDIV = CH4_buf
        Form2.MySerialPort1.Write(tyjDIV, 0, 10)

    End Sub

End Module

Module 松下
    '松下品牌7500U 
    Public Sub SX7500UOn(ByVal tyjOn As Object)

        ' This model is driven at 9600 baud, so the MJ625W rate set by an earlier call is
        ' replaced here.
        Form2.MySerialPort1.BaudRate = 9600
        ' (5) gives six elements, and the write of 5 sends indices 0 to 4 only.
        Dim On_buf(5) As Byte
        On_buf(0) = &H2
        On_buf(1) = &H50
        On_buf(2) = &H4F
        On_buf(3) = &H4E
        On_buf(4) = &H3
        tyjOn = On_buf
        Form2.MySerialPort1.Write(tyjOn, 0, 5)
        '以上为松下SX7500U开机指令
    End Sub

    Public Sub SX7500UOff(ByVal tyjOff As Object)

        Form2.MySerialPort1.BaudRate = 9600
        Dim OFF_buf(5) As Byte
        OFF_buf(0) = &H2
        OFF_buf(1) = &H50
        OFF_buf(2) = &H4F
        ' Only index 3 differs from the SX7500U power-on frame.
        OFF_buf(3) = &H46
        OFF_buf(4) = &H3
        tyjOff = OFF_buf
        Form2.MySerialPort1.Write(tyjOff, 0, 5)
        '以上为松下SX7500U关机指令
    End Sub

    Public Sub SX7500UVGA(ByVal tyjVGA As Object)
        Form2.MySerialPort1.BaudRate = 9600
        ' Ten elements are allocated, and the nine bytes at indices 0 to 8 are written.
        Dim VGA_buf(9) As Byte
        VGA_buf(0) = &H2
        VGA_buf(1) = &H49
        VGA_buf(2) = &H49
        VGA_buf(3) = &H53
        VGA_buf(4) = &H3A
        VGA_buf(5) = &H52
        VGA_buf(6) = &H47
        VGA_buf(7) = &H31
        VGA_buf(8) = &H3
        tyjVGA = VGA_buf
        Form2.MySerialPort1.Write(tyjVGA, 0, 9)
        '以上为松下SX7500U 通道1指令
    End Sub

    Public Sub SX7500USP(ByVal tyjSP As Object)
        Form2.MySerialPort1.BaudRate = 9600
        Dim SP_buf(9) As Byte
        SP_buf(0) = &H2
        SP_buf(1) = &H49
        SP_buf(2) = &H49
        SP_buf(3) = &H53
        SP_buf(4) = &H3A
        SP_buf(5) = &H56
        SP_buf(6) = &H49
        SP_buf(7) = &H44
        SP_buf(8) = &H3
        tyjSP = SP_buf
        Form2.MySerialPort1.Write(tyjSP, 0, 9)
        '以上为松下SX7500U 同屏播放通道指令
    End Sub

    Public Sub SX7500USSP(ByVal tyjSSP As Object)
        Form2.MySerialPort1.BaudRate = 9600
        Dim SSP_buf(9) As Byte
        SSP_buf(0) = &H2
        SSP_buf(1) = &H49
        SSP_buf(2) = &H49
        SSP_buf(3) = &H53
        SSP_buf(4) = &H3A
        ' All three SX7500U input frames share indices 0 to 4 and 8, and differ only at
        ' indices 5 to 7.
        SSP_buf(5) = &H53
        SSP_buf(6) = &H56
        SSP_buf(7) = &H44
        SSP_buf(8) = &H3
        tyjSSP = SSP_buf
        Form2.MySerialPort1.Write(tyjSSP, 0, 9)
        '以上为松下SX7500U 第二幅播放通道指令
    End Sub
End Module

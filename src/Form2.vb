' Simulates a classroom controller by receiving short text commands on a serial port and showing
' the matching projector control codes. Each received byte batch is marshalled to the UI thread
' and matched against fixed command words. A match either rebuilds the projector list with one row
' per brand and appends three rows to the log list on Form3, or appends a single row to that log.
' All log rows are numbered from the shared counter K. Two buttons switch the form between
' projector and controller views. The reset button must close the port before it reruns the load
' handler, which reopens the port and clears both lists.
Public Class Form2
    Dim J As Integer '时间间隔循环次数
    Dim t As Date
    Dim 有定时 As Boolean
    Dim 信道F As Integer
    Dim 一键flag As Boolean
    Dim tyjopflag As Boolean
    Dim OnZT, OffM As Boolean
    Dim Button网络功能Flag As Boolean
    Dim 投影机flag, 屏幕flag, 端口flag, 灯flag As Boolean
    Dim FlickerM As Boolean
    Public X As Integer
    Dim 时间设置flag As Boolean
    Dim 到时提醒 As Boolean
    Dim TimingData As Integer '定时栏输入的数值
    Dim 任意定时flag As Boolean
    Dim 已延迟 As Boolean
    Dim Off_fl, Off_fl_OK As Boolean
    Dim myresponse As String

    Dim 明基OnString As String() = {"&H6", "&H14", "&H0", "&H3", "&H0", "&H34", "&H11", "&H0", "&H5C"}
    Dim 明基On1String As String = "06140003003411005C"
    Dim 明基OffString As String() = {"&H6", "&H14", "&H0", "&H3", "&H0", "&H34", "&H11", "&H1", "&H5D"}
    Dim 明基Off1String As String = "06140003003411015D"
    Dim 明基VGAString As String() = {"&H6", "&H14", "&H0", "&H4", "&H0", "&H34", "&H13", "&H1", "&H0", "&H60"}
    Dim 明基VGA1String As String = "06140004003413010060"
    Dim 明基SPString As String() = {"&H6", "&H14", "&H0", "&H4", "&H0", "&H34", "&H13", "&H1", "&H4", "&H64"}
    Dim 明基SP1String As String = "06140004003413010464"

    Dim 明基SSPString As String() = {"&H6", "&H14", "&H0", "&H4", "&H0", "&H34", "&H13", "&H1", "&H5", "&H65"}
    Dim 明基SSP1String As String = "06140004003413010565"
    Dim 明基DVIString As String() = {"&H6", "&H14", "&H0", "&H4", "&H0", "&H34", "&H13", "&H1", "&H1", "&H61"}
    Dim 明基DVI1String As String = "06140004003413010161"

    '串口通信代码
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The port name must be set while the port is closed, because SerialPort throws if
        ' PortName changes on an open port; this is why the reset handler closes the port before
        ' calling this method again.
        MySerialPort1.PortName = COMn
        ' Open throws if the named port does not exist or is already in use by another program.
        MySerialPort1.Open() '打开串口
        Label端口.Text = "端口：" + COMn

        ' ListView.Clear removes the columns as well as the items, so the four columns are
        ' re-added whenever the list is reset; each command handler repeats this block for the
        ' same reason.
        With ListView投影机 '设置listview1
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With
        ' K is set to 0 here and raised before every log row, so numbering restarts at 1 after
        ' start-up and after each reset.
        K = 0
        '设置Form3中的ListView1
        With Form3.ListView投影机1
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 140)
            .Columns.Add("对应功能", 60)
            .Columns.Add("动作按钮", 60)
            .Columns.Add("操作时间", 60)
            .Columns.Add("   功能说明", 180)
        End With
        ' Only the red indicator is hidden at start; the projector button hides it again and the
        ' controller button shows it.
        Pic红暗.Visible = False
    End Sub

    Sub Sp_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles MySerialPort1.DataReceived
        ' DataReceived is raised on a worker thread, so the read and every control update are
        ' moved onto the UI thread. BeginInvoke doesn't wait, so a Close on the UI thread (复位)
        ' never waits for a serial thread that waits for the UI thread.
        Me.BeginInvoke(New System.EventHandler(AddressOf Sp_Receiving))
    End Sub
    ''' <summary>
    ''' Mono's SerialPort never raises DataReceived, so this 50 ms timer hands waiting bytes to
    ''' Sp_Receiving; where the event does fire, it finds nothing waiting.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If MySerialPort1.IsOpen AndAlso MySerialPort1.BytesToRead > 0 Then Sp_Receiving(sender, e)
    End Sub
    Private Sub Sp_Receiving(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim receivestring As String = Nothing     '实例化串口变量
        Try
            ' Only bytes already waiting are counted, before the pause. For example, a label
            ' showing "12" with 3 bytes waiting becomes " 15"; Str puts a leading space before
            ' non-negative numbers, and Val reads it back as 15.
            receivebytes位数.Text = Str(Val(receivebytes位数.Text) + MySerialPort1.BytesToRead)   '读显示用的计数器
            If MySerialPort1.BytesToRead > 0 Then   '检查串口缓冲区,是否有数据待读
                ' The pause gives the rest of a short command time to arrive, so ReadExisting
                ' returns it in one piece. DiscardInBuffer then drops any bytes that arrived after
                ' the read.
                Threading.Thread.Sleep(100)
                receivestring = MySerialPort1.ReadExisting()      '把串口缓冲区里面的数据全部读出来
                MySerialPort1.DiscardInBuffer()           '掏空串口缓冲区
                '---------------------------底下处理收到的数据，比如显示接收到的字符串
            End If
            ' Matching is exact and case-sensitive, with no trimming, so a command followed by a
            ' line ending or a space matches nothing. When no bytes were waiting, receivestring
            ' stays Nothing; VB compares that as an empty string, so no branch runs.
            If receivestring = "On" Then
                tyjOn()
            ElseIf receivestring = "Off" Then
                tyjOff()
            ElseIf receivestring = "VGA" Then
                tyjVGA()
            ElseIf receivestring = "SP" Then
                tyjSP()
            ElseIf receivestring = "SSP" Then
                tyjSSP()
            ElseIf receivestring = "DVI" Then
                tyjDVI()
            ElseIf receivestring = "XDQH" Then
                信道切换()
            ElseIf receivestring = "WLGN" Then
                网络功能()
            ElseIf receivestring = "YJSY" Then
                一键使用()
            ElseIf receivestring = "CXYJ" Then
                撤销一键()

            End If
        Catch MyExp As Exception
            ' An exception from the read or from any handler is shown in a message box, and that
            ' batch of input is not processed further.
            MessageBox.Show(MyExp.Message)
        End Try '处理异常
    End Sub


    ''' <summary>
    ''' This handler and the next three only log. Each adds one row to Form3 with brand, code and
    ''' function left blank, and leaves the projector list on this form untouched.
    ''' </summary>
    Private Sub 撤销一键()
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {"", "", "", "撤销一键", TimeString, "退出一键使用状态，系统自动进入手动开启状态。"})
        End With

    End Sub
    Private Sub 一键使用()
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {"", "", "", "一键使用", TimeString, "一键开启系统，关计算机自动关闭系统。"})
        End With
    End Sub

    Private Sub 网络功能()
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {"", "", "", "网络功能", TimeString, "网络投影机网络功能。"})
        End With

    End Sub
    Private Sub 信道切换()
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {"", "", "", "信道切换", TimeString, "重新选择投影机信号通道。"})
        End With
    End Sub

    ''' <summary>
    ''' Switches to projector mode. It shows the projector list and picture, enables the log button,
    ''' and shows the yellow indicator instead of the red one. ButtonZKJ_Click reverses each of
    ''' these steps.
    ''' </summary>
    Private Sub ButtonTYJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button投影机.Click
        Beep()
        Button详情记录.Enabled = True
        ListView投影机.Visible = True
        Label被测对象.Text = "模拟：投影机"
        PictureBox投影机.Visible = True
        Pic黄暗.Visible = True
        Pic红暗.Visible = False


    End Sub

    ''' <summary>
    ''' The designer enables this timer with a 1000 ms interval. Each tick copies the clock text to
    ''' Form3, so both forms show the same time.
    ''' </summary>
    Private Sub 电脑当前时间显示_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 电脑当前时间显示.Tick
        Label1.Text = "电脑当前时间:" & TimeString
        Form3.Label1.Text = Label1.Text
        I = I + 1
        If I = 1000 Then I = 0
    End Sub

    ''' <summary>
    ''' Both info icons show the same message box.
    ''' </summary>
    Private Sub PictureBox信息1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox信息1.Click
        PictureBox信息_Click(sender, e)
    End Sub

    Private Sub PictureBox信息_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox信息.Click

        Beep()
        MsgBox("      最小系统指仅有投影机无其他中控机或控制器的经济适用系统。如果有控制器，系统功能将更强（能操控屏幕、确保投影机安全使用等），使用会更方便。" + ControlChars.CrLf +
               "     本系统充分考虑各要素，界面设计人性化，美观、经济适用、可靠性高，操作方便。愿与更多中控机厂商探讨合作，开发功能强大便于使用的系统。" + ControlChars.CrLf +
               "     网络功能虽然是今后投影机必备功能，但介于具体情况较复杂，不便统一制作界面和应用，需根据具体情况才能确定。" + ControlChars.CrLf +
               "     见谅。有好的见解欢迎加入探讨。" + ControlChars.CrLf +
               "     咨询QQ：123456789，联系电话：138000**000。" + ControlChars.CrLf +
               "                                               ixtavia   •多媒体电教视窗中控•    2014", MsgBoxStyle.OkOnly, "最小系统说明")
    End Sub
    ''' <summary>
    ''' Each 500 ms tick shows the green indicator and the info icon. On the sixth tick X reaches 6,
    ''' so both are hidden and X goes back to 0. The pair is therefore visible for about five ticks
    ''' (2.5 s) and hidden for one. The command handlers also hide the green indicator, and the next
    ''' tick shows it again.
    ''' </summary>
    Private Sub TimerLED绿_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLED绿.Tick
        Pic绿暗.Visible = True
        PictureBox信息.Visible = True

        X = X + 1
        If X = 6 Then
            Pic绿暗.Visible = False
            PictureBox信息.Visible = False
            X = 0
        End If
    End Sub
    Private Sub TimerLED红_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FlickerM Then Pic红暗.Visible = True
        If Not FlickerM Then Pic红暗.Visible = False
        FlickerM = Not FlickerM
    End Sub

    Private Sub 版本信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("  此版本为评估用，控制信号的代码适用于明基、松下、三洋部分投影机。实际使用中控制代码根据院校或用户使用投影机的具体情况定制。", MsgBoxStyle.Information, "版本信息：")
    End Sub

    Private Sub TimerLED黄_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FlickerM Then Pic黄暗.Visible = True
        If Not FlickerM Then Pic黄暗.Visible = False
        FlickerM = Not FlickerM
    End Sub

    ''' <summary>
    ''' Rebuilds the projector list with three rows numbered 1 to 3, one per brand, and appends
    ''' three matching rows to the log. Every call therefore advances K by three: after a reset, the
    ''' first On logs rows 1 to 3 and the next command logs rows 4 to 6.
    ''' </summary>
    Private Sub tyjOn()
        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With
        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", " 06140003003411005C", "  开机"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "      4330300D", "  开机"})
        End With

        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", "     02504F4E03", "  开机"})
        End With
        
        ' Only the first log row carries the action, the time and the description; the other two
        ' brand rows leave those columns empty.
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", " 06140003003411005C", "  开机", "  On", TimeString, "  开启系统。"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "      4330300D", "  开机"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", "     02504F4E03", "  开机"})
        End With


        ' Hiding the green indicator is the visible sign that a command was handled; the reset
        ' button makes it visible again.
        Pic绿暗.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the same layout as tyjOn with the power-off codes. Each code string appears twice, once
    ''' in the list and once in the log, so both copies must be edited together.
    ''' </summary>
    Private Sub tyjOff()
        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With

        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", " 06140003003411015D", "  关机"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "      4330310D", "  关机"})
        End With

        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", "     02504F4603", "  关机"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", " 06140003003411015D", "  关机", "  Off", TimeString, "  关闭系统。"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "      4330310D", "  关机"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", "     02504F4603", "  关机"})
        End With

        Pic绿暗.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the same three-row list and three-row log pattern as tyjOn; only the first log row
    ''' names the action and the time.
    ''' </summary>
    Private Sub tyjVGA()

        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With

        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010060", "  VGA"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "      4330350D", "  VGA"})
        End With


        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", " 024949533A52473103", "  VGA"})
        End With


        ' The action column reads differently from the function column for this command, so the
        ' log shows both labels.
        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010060", "  VGA", " 计算机", TimeString, "重新选择投影机VGA信号通道。"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "      4330350D", "  VGA"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", " 024949533A52473103", "  VGA"})
        End With


        Pic绿暗.Visible = False
    End Sub


    ''' <summary>
    ''' Uses the same pattern for the video input. Each brand's code is written once in the list and
    ''' once in the log.
    ''' </summary>
    Private Sub tyjSP()
        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With
        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010464", "  视频"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "      4330370D", "  视频"})
        End With

        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", " 024949533A56494403", "  视频"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010464", "  视频", "  视频", TimeString, "重新选择投影机SP信号通道。"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "      4330370D", "  视频"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", " 024949533A56494403", "  视频"})
        End With


        Pic绿暗.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the same pattern for the S-video input. Any code change must be made in both the list
    ''' row and the log row.
    ''' </summary>
    Private Sub tyjSSP()
        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With

        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010565", "  S视频"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "      4330370D", "  S视频"})
        End With

        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", " 024949533A53564403", "  S视频"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010565", "  S视频", " S视频", TimeString, "重新选择投影机SSP信号通道。"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "      4330370D", "  S视频"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", " 024949533A53564403", "  S视频"})
        End With

        Pic绿暗.Visible = False
    End Sub

    ''' <summary>
    ''' Brands without this input get an empty code and a note in the function column, in both the
    ''' list and the log, so the row count and numbering stay the same as in the other handlers.
    ''' </summary>
    Private Sub tyjDVI()
        With ListView投影机 '设置listview2
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add(" 品  牌", 60)
            .Columns.Add("      控 制 码", 160)
            .Columns.Add("对应功能", 60)
        End With

        With ListView投影机.Items.Add("  1")
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010161", "  DVI"})
        End With

        With ListView投影机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 三  洋", "", "无DVI输入口"})
        End With

        With ListView投影机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 松  下", "", "无DVI输入口"})
        End With


        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 明  基", "06140004003413010161", "  DVI", "  DVI", TimeString, "重新选择投影机DVI信号通道。"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 三  洋", "", "无DVI输入口"})
        End With

        K = K + 1
        With Form3.ListView投影机1.Items.Add("  " & K)
            .SubItems.AddRange(New String() {" 松  下", "", "无DVI输入口"})
        End With

        Pic绿暗.Visible = False
    End Sub


    ''' <summary>
    ''' Fills the controller list with three fixed rows. Because Clear also drops the columns, they
    ''' are rebuilt on every switch to controller mode.
    ''' </summary>
    Private Sub 中控机列表()
        With ListView中控机 'listview3
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("序号", 36)
            .Columns.Add("  项  目", 80)
            .Columns.Add("   代   码", 120)
            .Columns.Add(" 对应功能", 100)
        End With
        With ListView中控机.Items.Add("  1")
            .SubItems.AddRange(New String() {"  IP地址", "  203.0.113.168", "  更换IP"})
        End With

        With ListView中控机.Items.Add("  2")
            .SubItems.AddRange(New String() {" 控制功能", "  2F032A503D", "开启投影机"})
        End With

        With ListView中控机.Items.Add("  3")
            .SubItems.AddRange(New String() {" 网络管理", "  32A503D200", " 切换信道"})
        End With
    End Sub


    Private Sub Button时间参数_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button信道切换_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button网络功能_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Switches to controller mode. Disabling the log button means Form3 can only be opened from
    ''' projector mode. The red indicator is shown and the yellow one hidden.
    ''' </summary>
    Private Sub ButtonZKJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button中控机.Click
        Beep()
        中控机列表()
        ListView投影机.Visible = False
        Label被测对象.Text = "模拟：中控机"
        PictureBox投影机.Visible = False
        Button详情记录.Enabled = False
        Pic红暗.Visible = True
        Pic黄暗.Visible = False
    End Sub

    ''' <summary>
    ''' This handler is attached to both Closing and Closed, so Form1.Close is called once for each
    ''' event while this form shuts down.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closing, Me.Closed
        Form1.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tyjDVI()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tyjSSP()
    End Sub

    ''' <summary>
    ''' This form is hidden, not closed, so the serial port stays open and commands keep being
    ''' logged while Form3 is displayed.
    ''' </summary>
    Private Sub Button详情记录_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button详情记录.Click
        Beep()
        Form3.Show()
        Me.Hide()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button帮助_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button帮助.Click
        Beep()
    End Sub

    Private Sub Button关于_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button关于.Click
        Beep()
        ' Form4's timer is enabled before Show, so it is already running when that form appears.
        Form4.Timer1.Enabled = True
        Form4.Show()


    End Sub

    ''' <summary>
    ''' Close must come first, because the load handler sets PortName and calls Open, and both throw
    ''' on an open port. Rerunning the load handler also clears both list views and the Form3 log
    ''' and sets K back to 0.
    ''' </summary>
    Private Sub Button复位_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button复位.Click
        MySerialPort1.Close()

        ' The load handler ignores its arguments, so passing the click's sender and args is
        ' harmless.
        Form2_Load(sender, e)

        ' The load handler only hides the red indicator, so the yellow and green ones are shown
        ' here to give reset a visible state.
        Pic黄暗.Visible = True
        Pic绿暗.Visible = True
    End Sub

End Class

' Drives the program's own forms, as My.Forms joins them, under Xvfb and on the serial stand-in
' (stubs/serial.sh): the program's side is SERIAL_PORT, the controller's side SERIAL_CONTROLLER.
Imports System.IO.Ports

<TestFixture>
Public Class SimulatorTests
    ''' <summary>
    ''' Falls back to a fixed device path only when SERIAL_PORT is unset. This is the name the tests
    ''' expect Form1 to list and pick, and the name they compare with COMn.
    ''' </summary>
    Shared ReadOnly PortName As String = If(Environment.GetEnvironmentVariable("SERIAL_PORT"), "/dev/ttyUSB0")
    ''' <summary>
    ''' The far end of the serial pair. Whatever the tests write there arrives on the program's
    ''' port, and whatever Form2's port writes can be read back here.
    ''' </summary>
    Shared ReadOnly ControllerName As String = If(Environment.GetEnvironmentVariable("SERIAL_CONTROLLER"), "/tmp/controller")
    ''' <summary>
    ''' Opened fresh in OpenController and closed in CloseAll, so each test owns its own connection.
    ''' </summary>
    Dim controller As SerialPort

    ''' <summary>
    ''' Checks the condition before the deadline, so a condition that already holds returns True at
    ''' once. Otherwise it polls every 10 ms and returns False once the time passes (3000 ms by
    ''' default).
    ''' </summary>
    Shared Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 3000) As Boolean
        Dim deadline = Date.Now.AddMilliseconds(milliseconds)
        Do Until condition()
            If Date.Now > deadline Then Return False
            ' Pumping the message queue lets form timers and the program's receive handling run on
            ' this thread; without it, nothing the tests wait for could change.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>The user's way in: Form1 lists the ports, the stand-in's is chosen, 确定 clicked.</summary>
    Shared Sub PickStandInPort()
        Dim form1 = My.MyProject.Forms.Form1
        form1.Show()
        Application.DoEvents()
        form1.ComboBox1.SelectedItem = PortName
        form1.Button确定.PerformClick()
        Application.DoEvents()
    End Sub

    Sub Send(ByVal command As String)
        controller.Write(command)
        ' The condition is never true, so this always spends the full 400 ms pumping events and
        ' ignores the False it gets back. Assertions made straight after a Send rely on this wait.
        WaitUntil(Function() False, 400)
    End Sub

    Shared Function Texts(ByVal item As ListViewItem) As String()
        ' Trims each cell but keeps inner padding, as in "明  基".
        Return (From s As ListViewItem.ListViewSubItem In item.SubItems Select s.Text.Trim()).ToArray()
    End Function

    <SetUp>
    Public Sub OpenController()
        controller = New SerialPort(ControllerName)
        controller.Open()
        ' Drops bytes left over from an earlier test, so Receive sees only this test's frames.
        controller.DiscardInBuffer()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        controller.Close()
        ' A visible Form3 means Form2 is hidden rather than closed. Either way, closing Form2 is
        ' what ends the forms.
        If My.MyProject.Forms.Form2.Visible OrElse My.MyProject.Forms.Form3.Visible Then My.MyProject.Forms.Form2.Close()
        ' Assigning Nothing to a My.Forms default instance disposes it. The next access then
        ' builds a new form, so no rows, counters or open ports carry into the next test.
        My.MyProject.Forms.Form1 = Nothing
        My.MyProject.Forms.Form2 = Nothing
        My.MyProject.Forms.Form3 = Nothing
        My.MyProject.Forms.Form4 = Nothing
    End Sub

    <Test>
    Public Sub PickingThePortOpensForm2()
        ' COMn is shared state that an earlier test may have set, so it is cleared first.
        COMn = Nothing
        Dim form1 = My.MyProject.Forms.Form1
        form1.Show()
        Application.DoEvents()
        Dim listed = form1.ComboBox1.Items.Cast(Of String)().ToArray()
        CollectionAssert.Contains(listed, PortName)
        CollectionAssert.Contains(listed, "/dev/ttyS0")
        CollectionAssert.IsOrdered(listed, StringComparer.Ordinal)
        Assert.AreEqual(0, form1.ComboBox1.SelectedIndex)

        ' With nothing selected, 确定 must neither set COMn nor leave Form1.
        form1.ComboBox1.SelectedIndex = -1
        form1.Button确定.PerformClick()
        Assert.IsNull(COMn)
        Assert.IsTrue(form1.Visible)

        form1.ComboBox1.SelectedItem = PortName
        form1.Button确定.PerformClick()
        Application.DoEvents()
        Assert.AreEqual(PortName, COMn)
        Assert.IsTrue(My.MyProject.Forms.Form2.Visible)
        Assert.IsTrue(My.MyProject.Forms.Form2.MySerialPort1.IsOpen)
        Assert.IsFalse(form1.Visible)
    End Sub

    <Test>
    Public Sub ClosingForm2ClosesForm1()
        PickStandInPort()
        Dim form1 = My.MyProject.Forms.Form1
        My.MyProject.Forms.Form2.Close()
        Assert.IsTrue(form1.IsDisposed)
    End Sub

    <Test>
    Public Sub ProjectorCommandFillsListAndLog()
        PickStandInPort()
        Dim form2 = My.MyProject.Forms.Form2
        Dim log = My.MyProject.Forms.Form3.ListView投影机1
        Send("On")
        ' One "On" gives three rows, one per projector, each with its own frame.
        Assert.IsTrue(WaitUntil(Function() log.Items.Count = 3))
        CollectionAssert.AreEqual({"1", "明  基", "06140003003411005C", "开机"}, Texts(form2.ListView投影机.Items(0)))
        CollectionAssert.AreEqual({"2", "三  洋", "4330300D", "开机"}, Texts(form2.ListView投影机.Items(1)))
        CollectionAssert.AreEqual({"3", "松  下", "02504F4E03", "开机"}, Texts(form2.ListView投影机.Items(2)))
        Dim first = Texts(log.Items(0))
        ' The log repeats Form2's four columns and adds the command text and a time as hh:mm:ss.
        CollectionAssert.AreEqual({"1", "明  基", "06140003003411005C", "开机", "On"}, first.Take(5))
        Assert.That(first(5) Like "##:##:##")
        Assert.AreEqual({"2", "3"}, {log.Items(1).Text.Trim(), log.Items(2).Text.Trim()})
        Assert.IsFalse(form2.Pic绿暗.Visible)
        Assert.AreEqual(2, Val(form2.receivebytes位数.Text))

        ' The byte counter accumulates: 2 bytes from "On" plus 4 from "On" & CR LF makes 6. Yet
        ' the second send adds no rows.
        Send("On" & vbCrLf)
        Assert.AreEqual(6, Val(form2.receivebytes位数.Text))
        Assert.AreEqual(3, log.Items.Count)
        Assert.AreEqual(3, form2.ListView投影机.Items.Count)

        ' A new command replaces row 0's frame in Form2's list in place, but appends a fourth row
        ' to the log.
        Send("DVI")
        Assert.AreEqual("06140004003413010161", Texts(form2.ListView投影机.Items(0))(2))
        Assert.AreEqual("06140004003413010161", Texts(log.Items(3))(2))
    End Sub

    <Test>
    Public Sub ControllerCommandAddsOneLogRow()
        PickStandInPort()
        Dim log = My.MyProject.Forms.Form3.ListView投影机1
        Send("XDQH")
        Assert.IsTrue(WaitUntil(Function() log.Items.Count = 1))
        ' A controller command logs one row, with the projector columns left empty.
        CollectionAssert.AreEqual({"1", "", "", "", "信道切换"}, Texts(log.Items(0)).Take(5))
    End Sub

    <Test>
    Public Sub ViewsSwitchBetweenProjectorAndController()
        PickStandInPort()
        Dim form2 = My.MyProject.Forms.Form2
        form2.Button中控机.PerformClick()
        Assert.IsFalse(form2.ListView投影机.Visible)
        Assert.IsFalse(form2.PictureBox投影机.Visible)
        Assert.IsTrue(form2.ListView中控机.Visible)
        Assert.AreEqual(3, form2.ListView中控机.Items.Count)
        Assert.AreEqual("控制功能", form2.ListView中控机.Items(1).SubItems(1).Text.Trim())
        Assert.IsFalse(form2.Button详情记录.Enabled)
        Assert.IsTrue(form2.Pic红暗.Visible)
        Assert.IsFalse(form2.Pic黄暗.Visible)

        form2.Button投影机.PerformClick()
        Assert.IsTrue(form2.ListView投影机.Visible)
        Assert.IsTrue(form2.PictureBox投影机.Visible)
        Assert.IsTrue(form2.Button详情记录.Enabled)
        Assert.IsFalse(form2.Pic红暗.Visible)
        Assert.IsTrue(form2.Pic黄暗.Visible)
    End Sub

    <Test>
    Public Sub LogWindowKeepsGrowingAndLeadsBack()
        PickStandInPort()
        Dim form2 = My.MyProject.Forms.Form2
        Dim form3 = My.MyProject.Forms.Form3
        form2.Button详情记录.PerformClick()
        Assert.IsTrue(form3.Visible)
        Assert.IsFalse(form2.Visible)

        Send("VGA")
        Assert.IsTrue(WaitUntil(Function() form3.ListView投影机1.Items.Count = 3))

        ' Form3's FormClosing cancels a user close, so the form is only hidden. Its rows keep the
        ' three added while it was shown.
        form3.Close()
        Application.DoEvents()
        Assert.IsFalse(form3.IsDisposed)
        Assert.IsFalse(form3.Visible)
        Assert.IsTrue(form2.Visible)
        Assert.AreEqual(3, form3.ListView投影机1.Items.Count)
    End Sub

    <Test>
    Public Sub ResetReopensThePortAndRestartsNumbering()
        PickStandInPort()
        Dim form2 = My.MyProject.Forms.Form2
        Dim log = My.MyProject.Forms.Form3.ListView投影机1
        Send("Off")
        Assert.IsTrue(WaitUntil(Function() log.Items.Count = 3))

        ' Reset leaves the port open and empties both lists. Numbering then restarts at 1, as the
        ' YJSY row shows.
        form2.Button复位.PerformClick()
        Assert.IsTrue(form2.MySerialPort1.IsOpen)
        Assert.AreEqual(0, form2.ListView投影机.Items.Count)
        Assert.AreEqual(0, log.Items.Count)

        Send("YJSY")
        Assert.IsTrue(WaitUntil(Function() log.Items.Count = 1))
        Assert.AreEqual("1", log.Items(0).Text.Trim())
    End Sub

    <Test>
    Public Sub AboutOpensForm4UntilItsTimerCloses()
        PickStandInPort()
        My.MyProject.Forms.Form2.Button关于.PerformClick()
        Dim form4 = My.MyProject.Forms.Form4
        Assert.IsTrue(form4.Visible)
        Assert.IsTrue(form4.Timer1.Enabled)
        ' Allows more than the default wait, since disposal comes only after Form4's Timer1 ticks
        ' and the window closes.
        Assert.IsTrue(WaitUntil(Function() form4.IsDisposed, 6000))
    End Sub

    <Test>
    Public Sub ClockShowsThePCsTimeOnBothForms()
        PickStandInPort()
        Dim form2 = My.MyProject.Forms.Form2
        ' Matches only the hours and minutes of the PC clock, so a seconds change between the two
        ' reads does not matter.
        Assert.IsTrue(WaitUntil(Function() form2.Label1.Text.StartsWith("电脑当前时间:" & TimeString.Substring(0, 5))))
        Assert.AreEqual(form2.Label1.Text, My.MyProject.Forms.Form3.Label1.Text)
    End Sub

    <Test>
    Public Sub ModuleSubsWriteTheirFramesThroughForm2sPort()
        PickStandInPort()
        ' Each module sub sets the baud rate its projector needs (115200 here, 9600 for the next
        ' one). The bytes it writes are the same frame Form2 lists as hex, for example 06 14 00 03
        ' 00 34 11 00 5C.
        Mj625On(Nothing)
        Assert.AreEqual(115200, My.MyProject.Forms.Form2.MySerialPort1.BaudRate)
        CollectionAssert.AreEqual(New Byte() {&H6, &H14, &H0, &H3, &H0, &H34, &H11, &H0, &H5C}, Receive(9))
        SX7500UOn(Nothing)
        Assert.AreEqual(9600, My.MyProject.Forms.Form2.MySerialPort1.BaudRate)
        CollectionAssert.AreEqual(New Byte() {&H2, &H50, &H4F, &H4E, &H3}, Receive(5))
        Mj625DIV(Nothing)
        CollectionAssert.AreEqual(New Byte() {&H6, &H14, &H0, &H4, &H0, &H34, &H13, &H1, &H1, &H61}, Receive(10))
    End Sub

    Function Receive(ByVal count As Integer) As Byte()
        ' The timeout result is ignored. On timeout, whatever has arrived is returned and the byte
        ' comparison fails instead.
        WaitUntil(Function() controller.BytesToRead >= count)
        ' Sized to everything waiting rather than to count, so stray extra bytes make the
        ' comparison fail rather than being left for the next Receive.
        Dim frame(controller.BytesToRead - 1) As Byte
        controller.Read(frame, 0, frame.Length)
        Return frame
    End Function

End Class

' Picks the serial port name the rest of the program uses, then hands control to Form2. On load it
' quits if another copy is running and fills a sorted list of ports. With one port it opens Form2
' at once; with several, it waits for the user to choose one and confirm; with none, it enables
' searching. Each search repeats the same scan and counts down J until the program closes.
Public Class Form1
    ''' <summary>
    '''当PC机没有COM口时，程序需要显示选择界面
    ''' </summary>
    Dim J As Integer

    ''' <summary>
    ''' 窗体加载时线程查找COM端口是否已存在并添加到下拉列表中
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '检测所有可能存在的串口，有则加入列表中
        Dim portName As String
        Dim programName = Process.GetCurrentProcess.ProcessName   '自身软件不能重复打开
        ' GetUpperBound(0) is the last index, so any value above 0 means two or more processes
        ' share this name, this one included, and End stops the program at once.
        If Process.GetProcessesByName(programName).GetUpperBound(0) > 0 Then End

        '此处因需求突然改变而变动程度很大：不能改动较大的原则，现遍历COM端口，如果超过1个则显示不超过2个提示
        For Each portName In My.Computer.Ports.SerialPortNames   '显示所有可用串口
            ComboBox1.Items.Add(portName)
        Next
        ' The list is sorted as text, so COM10 comes before COM2.
        ComboBox1.Sorted = True
        ' This lets index 0 be selected on an empty list without an error, but it also hides every
        ' later error in this method.
        On Error Resume Next
        ComboBox1.SelectedIndex = 0   '默认选择第一个串口
        If ComboBox1.Items.Count = 0 Then
            ToolStripStatusLabel1.Text = "未找到端口，请检查相关线缆是否已连接好"
            Label1.Text = "连接正确后点击「搜索」"
            Button搜索.Enabled = True
        ElseIf ComboBox1.Items.Count = 1 Then
            ' The only port is passed on in COMn, and this window is hidden rather than closed.
            ' ShowInTaskbar keeps the designer's value here: under Mono, changing it recreates the
            ' minimised window inside Load, which never maps and hangs the program.
            COMn = ComboBox1.SelectedItem.ToString
            Form2.Show()
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized   '先是状态改为最小化，然后隐藏窗体
            Me.Hide()
        ElseIf ComboBox1.Items.Count > 1 Then
            ComboBox1.DroppedDown = True   ''展开下拉列表 
            Label1.Text = "正确选择后点击「确定」"
            ToolStripStatusLabel1.Text = "有多个COM端口存在，需选择使用"
            ComboBox1.Sorted = True
        End If
        ' J is set in every branch; with 4, searches leave 3, 2 and 1, and a click when J is 1
        ' closes the program.
        J = 4

    End Sub

  
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Replaces every typed character with the null character.
        e.KeyChar = Chr(0)
    End Sub
    ''' <summary>
    ''' 得到储存在comview内的COM端口
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button确定.Click
        ' Nothing is selected when the list is empty, so no port is passed on.
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        COMn = ComboBox1.SelectedItem.ToString   '得到端口comview端口，传递给全局的comnf端口channel全局调用
        Form2.Show()
        Me.Hide()
    End Sub


    ''' <summary>
    '''  摸个下拉框因位于处理不当而选择失效
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button搜索.Click
        '此按钮功能：检测PC上的端口，有则公布，否则弹窗至结束 
        If J = 1 Then
            ' Reached on the fourth click, once three searches have brought J down to 1.
            MsgBox("程序运行必须要有COM端口，没找到COM端口，退出程序。", MsgBoxStyle.Information, "无COM端口提示")
            Me.Close()
            Exit Sub
        End If
        '检测所有可能存在的串口，有则加入列表中
        Dim portName As String
        '此处因需求突然改变而变动程度很大：不能改动较大的原则，现遍历COM端口，如果超过1个则显示不超过2个提示
        ComboBox1.Items.Clear()
        For Each portName In My.Computer.Ports.SerialPortNames   '显示所有可用串口
            ComboBox1.Items.Add(portName)
        Next
        ComboBox1.Sorted = True
        On Error Resume Next
        ComboBox1.SelectedIndex = 0   '默认选择第一个串口
        If ComboBox1.Items.Count = 0 Then
            Button确定.Enabled = False
            ComboBox1.Text = "COM?"
            ToolStripStatusLabel1.Text = "未找到端口，请检查相关线缆是否已连接好"
            Button搜索.Enabled = True
        ElseIf ComboBox1.Items.Count = 1 Then
            COMn = ComboBox1.SelectedItem.ToString
            Form2.Show()
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized   '先是状态改为最小化，然后隐藏窗体
            Me.ShowInTaskbar = True
            Me.Hide()
        ElseIf ComboBox1.Items.Count > 1 Then
            Button确定.Enabled = True
            ComboBox1.DroppedDown = True   ''展开下拉列表 
            Label1.Text = "正确选择后点击「确定」"
            ToolStripStatusLabel1.Text = "有多个COM端口存在，需选择使用"
            ComboBox1.Sorted = True
        End If
        J -= 1
        ' Only a search that finds no port shows the searches left; the prompt for several stays.
        If ComboBox1.Items.Count = 0 Then Label1.Text = "您还可以「搜索」" & J & "次"

    End Sub
 
  
End Class

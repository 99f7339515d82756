<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.GroupBox控制1 = New System.Windows.Forms.GroupBox()
        Me.Button投影机 = New System.Windows.Forms.Button()
        Me.Label被测对象 = New System.Windows.Forms.Label()
        Me.Button中控机 = New System.Windows.Forms.Button()
        Me.GroupBox控制2 = New System.Windows.Forms.GroupBox()
        Me.LabelIP = New System.Windows.Forms.Label()
        Me.Label端口 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pic红暗 = New System.Windows.Forms.PictureBox()
        Me.LabelCOM = New System.Windows.Forms.Label()
        Me.Pic绿亮 = New System.Windows.Forms.PictureBox()
        Me.Pic黄亮 = New System.Windows.Forms.PictureBox()
        Me.Pic红亮 = New System.Windows.Forms.PictureBox()
        Me.Pic绿暗 = New System.Windows.Forms.PictureBox()
        Me.Pic黄暗 = New System.Windows.Forms.PictureBox()
        Me.PictureBox信息 = New System.Windows.Forms.PictureBox()
        Me.PictureBox信息1 = New System.Windows.Forms.PictureBox()
        Me.Button详情记录 = New System.Windows.Forms.Button()
        Me.Button帮助 = New System.Windows.Forms.Button()
        Me.Button关于 = New System.Windows.Forms.Button()
        Me.LabelRTS = New System.Windows.Forms.Label()
        Me.LabelDTR = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.电脑当前时间显示 = New System.Windows.Forms.Timer(Me.components)
        Me.MySerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.秒信号发生器 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLED绿 = New System.Windows.Forms.Timer(Me.components)
        Me.Label标题 = New System.Windows.Forms.Label()
        Me.Label明基 = New System.Windows.Forms.Label()
        Me.ListView投影机 = New System.Windows.Forms.ListView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label说明 = New System.Windows.Forms.Label()
        Me.PictureBox投影机 = New System.Windows.Forms.PictureBox()
        Me.PictureBox中控机 = New System.Windows.Forms.PictureBox()
        Me.ListView中控机 = New System.Windows.Forms.ListView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.receivebytes位数 = New System.Windows.Forms.Label()
        Me.Label三洋 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label基本参数 = New System.Windows.Forms.Label()
        Me.Button复位 = New System.Windows.Forms.Button()
        Me.Label投影 = New System.Windows.Forms.Label()
        Me.Label中控 = New System.Windows.Forms.Label()
        Me.Label记录 = New System.Windows.Forms.Label()
        Me.GroupBox控制1.SuspendLayout()
        Me.GroupBox控制2.SuspendLayout()
        CType(Me.Pic红暗, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic绿亮, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic黄亮, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic红亮, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic绿暗, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic黄暗, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox信息, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox信息1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox投影机, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox中控机, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox控制1
        '
        Me.GroupBox控制1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox控制1.Controls.Add(Me.Button投影机)
        Me.GroupBox控制1.Controls.Add(Me.Label被测对象)
        Me.GroupBox控制1.Controls.Add(Me.Button中控机)
        resources.ApplyResources(Me.GroupBox控制1, "GroupBox控制1")
        Me.GroupBox控制1.Name = "GroupBox控制1"
        Me.GroupBox控制1.TabStop = False
        '
        'Button投影机
        '
        resources.ApplyResources(Me.Button投影机, "Button投影机")
        Me.Button投影机.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button投影机.Name = "Button投影机"
        Me.ToolTip1.SetToolTip(Me.Button投影机, resources.GetString("Button投影机.ToolTip"))
        Me.Button投影机.UseVisualStyleBackColor = True
        '
        'Label被测对象
        '
        Me.Label被测对象.BackColor = System.Drawing.Color.Transparent
        Me.Label被测对象.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label被测对象, "Label被测对象")
        Me.Label被测对象.Name = "Label被测对象"
        Me.ToolTip1.SetToolTip(Me.Label被测对象, resources.GetString("Label被测对象.ToolTip"))
        '
        'Button中控机
        '
        resources.ApplyResources(Me.Button中控机, "Button中控机")
        Me.Button中控机.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button中控机.Name = "Button中控机"
        Me.ToolTip1.SetToolTip(Me.Button中控机, resources.GetString("Button中控机.ToolTip"))
        Me.Button中控机.UseVisualStyleBackColor = True
        '
        'GroupBox控制2
        '
        Me.GroupBox控制2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox控制2.Controls.Add(Me.LabelIP)
        Me.GroupBox控制2.Controls.Add(Me.Label端口)
        resources.ApplyResources(Me.GroupBox控制2, "GroupBox控制2")
        Me.GroupBox控制2.Name = "GroupBox控制2"
        Me.GroupBox控制2.TabStop = False
        '
        'LabelIP
        '
        resources.ApplyResources(Me.LabelIP, "LabelIP")
        Me.LabelIP.Name = "LabelIP"
        Me.LabelIP.Tag = "0"
        '
        'Label端口
        '
        resources.ApplyResources(Me.Label端口, "Label端口")
        Me.Label端口.Name = "Label端口"
        Me.Label端口.Tag = "0"
        '
        'Pic红暗
        '
        resources.ApplyResources(Me.Pic红暗, "Pic红暗")
        Me.Pic红暗.Name = "Pic红暗"
        Me.Pic红暗.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic红暗, resources.GetString("Pic红暗.ToolTip"))
        '
        'LabelCOM
        '
        Me.LabelCOM.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LabelCOM, "LabelCOM")
        Me.LabelCOM.Name = "LabelCOM"
        Me.ToolTip1.SetToolTip(Me.LabelCOM, resources.GetString("LabelCOM.ToolTip"))
        '
        'Pic绿亮
        '
        resources.ApplyResources(Me.Pic绿亮, "Pic绿亮")
        Me.Pic绿亮.Name = "Pic绿亮"
        Me.Pic绿亮.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic绿亮, resources.GetString("Pic绿亮.ToolTip"))
        '
        'Pic黄亮
        '
        resources.ApplyResources(Me.Pic黄亮, "Pic黄亮")
        Me.Pic黄亮.Name = "Pic黄亮"
        Me.Pic黄亮.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic黄亮, resources.GetString("Pic黄亮.ToolTip"))
        '
        'Pic红亮
        '
        resources.ApplyResources(Me.Pic红亮, "Pic红亮")
        Me.Pic红亮.Name = "Pic红亮"
        Me.Pic红亮.TabStop = False
        Me.Pic红亮.Tag = ""
        Me.ToolTip1.SetToolTip(Me.Pic红亮, resources.GetString("Pic红亮.ToolTip"))
        '
        'Pic绿暗
        '
        resources.ApplyResources(Me.Pic绿暗, "Pic绿暗")
        Me.Pic绿暗.Name = "Pic绿暗"
        Me.Pic绿暗.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic绿暗, resources.GetString("Pic绿暗.ToolTip"))
        '
        'Pic黄暗
        '
        resources.ApplyResources(Me.Pic黄暗, "Pic黄暗")
        Me.Pic黄暗.Name = "Pic黄暗"
        Me.Pic黄暗.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic黄暗, resources.GetString("Pic黄暗.ToolTip"))
        '
        'PictureBox信息
        '
        Me.PictureBox信息.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox信息, "PictureBox信息")
        Me.PictureBox信息.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox信息.Name = "PictureBox信息"
        Me.PictureBox信息.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox信息, resources.GetString("PictureBox信息.ToolTip"))
        '
        'PictureBox信息1
        '
        Me.PictureBox信息1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox信息1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox信息1.Image = Global.中控_模拟测试.My.Resources.Resources._263
        resources.ApplyResources(Me.PictureBox信息1, "PictureBox信息1")
        Me.PictureBox信息1.Name = "PictureBox信息1"
        Me.PictureBox信息1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox信息1, resources.GetString("PictureBox信息1.ToolTip"))
        '
        'Button详情记录
        '
        Me.Button详情记录.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button详情记录, "Button详情记录")
        Me.Button详情记录.Name = "Button详情记录"
        Me.Button详情记录.Tag = "  详情记录"
        Me.ToolTip1.SetToolTip(Me.Button详情记录, resources.GetString("Button详情记录.ToolTip"))
        Me.Button详情记录.UseVisualStyleBackColor = True
        '
        'Button帮助
        '
        Me.Button帮助.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button帮助.Image = Global.中控_模拟测试.My.Resources.Resources.m
        resources.ApplyResources(Me.Button帮助, "Button帮助")
        Me.Button帮助.Name = "Button帮助"
        Me.Button帮助.Tag = "  帮  助"
        Me.ToolTip1.SetToolTip(Me.Button帮助, resources.GetString("Button帮助.ToolTip"))
        Me.Button帮助.UseVisualStyleBackColor = True
        '
        'Button关于
        '
        Me.Button关于.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button关于, "Button关于")
        Me.Button关于.Name = "Button关于"
        Me.Button关于.Tag = "关于"
        Me.ToolTip1.SetToolTip(Me.Button关于, resources.GetString("Button关于.ToolTip"))
        Me.Button关于.UseVisualStyleBackColor = True
        '
        'LabelRTS
        '
        Me.LabelRTS.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LabelRTS, "LabelRTS")
        Me.LabelRTS.Name = "LabelRTS"
        Me.ToolTip1.SetToolTip(Me.LabelRTS, resources.GetString("LabelRTS.ToolTip"))
        '
        'LabelDTR
        '
        Me.LabelDTR.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LabelDTR, "LabelDTR")
        Me.LabelDTR.Name = "LabelDTR"
        Me.ToolTip1.SetToolTip(Me.LabelDTR, resources.GetString("LabelDTR.ToolTip"))
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        '电脑当前时间显示
        '
        Me.电脑当前时间显示.Enabled = True
        Me.电脑当前时间显示.Interval = 1000
        '
        'MySerialPort1
        '
        Me.MySerialPort1.BaudRate = 4800
        Me.MySerialPort1.PortName = "COM?"
        '
        '秒信号发生器
        '
        Me.秒信号发生器.Interval = 1000
        '
        'TimerLED绿
        '
        Me.TimerLED绿.Interval = 500
        '
        'Label标题
        '
        Me.Label标题.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label标题, "Label标题")
        Me.Label标题.Name = "Label标题"
        '
        'Label明基
        '
        Me.Label明基.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label明基, "Label明基")
        Me.Label明基.Name = "Label明基"
        '
        'ListView投影机
        '
        resources.ApplyResources(Me.ListView投影机, "ListView投影机")
        Me.ListView投影机.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListView投影机.Items"), System.Windows.Forms.ListViewItem)})
        Me.ListView投影机.Name = "ListView投影机"
        Me.ListView投影机.UseCompatibleStateImageBehavior = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'Label说明
        '
        resources.ApplyResources(Me.Label说明, "Label说明")
        Me.Label说明.BackColor = System.Drawing.Color.Transparent
        Me.Label说明.Name = "Label说明"
        '
        'PictureBox投影机
        '
        Me.PictureBox投影机.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox投影机, "PictureBox投影机")
        Me.PictureBox投影机.Name = "PictureBox投影机"
        Me.PictureBox投影机.TabStop = False
        '
        'PictureBox中控机
        '
        Me.PictureBox中控机.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox中控机, "PictureBox中控机")
        Me.PictureBox中控机.Name = "PictureBox中控机"
        Me.PictureBox中控机.TabStop = False
        '
        'ListView中控机
        '
        resources.ApplyResources(Me.ListView中控机, "ListView中控机")
        Me.ListView中控机.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListView中控机.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView中控机.Items1"), System.Windows.Forms.ListViewItem)})
        Me.ListView中控机.Name = "ListView中控机"
        Me.ListView中控机.UseCompatibleStateImageBehavior = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'receivebytes位数
        '
        resources.ApplyResources(Me.receivebytes位数, "receivebytes位数")
        Me.receivebytes位数.BackColor = System.Drawing.Color.Transparent
        Me.receivebytes位数.Name = "receivebytes位数"
        '
        'Label三洋
        '
        Me.Label三洋.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label三洋, "Label三洋")
        Me.Label三洋.Name = "Label三洋"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label基本参数
        '
        Me.Label基本参数.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label基本参数, "Label基本参数")
        Me.Label基本参数.Name = "Label基本参数"
        '
        'Button复位
        '
        Me.Button复位.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button复位, "Button复位")
        Me.Button复位.Name = "Button复位"
        Me.Button复位.Tag = "复位"
        Me.ToolTip1.SetToolTip(Me.Button复位, resources.GetString("Button复位.ToolTip"))
        Me.Button复位.UseVisualStyleBackColor = True
        '
        'Label投影
        '
        resources.ApplyResources(Me.Label投影, "Label投影")
        Me.Label投影.BackColor = System.Drawing.Color.Transparent
        Me.Label投影.Name = "Label投影"
        '
        'Label中控
        '
        resources.ApplyResources(Me.Label中控, "Label中控")
        Me.Label中控.BackColor = System.Drawing.Color.Transparent
        Me.Label中控.Name = "Label中控"
        '
        'Label记录
        '
        resources.ApplyResources(Me.Label记录, "Label记录")
        Me.Label记录.BackColor = System.Drawing.Color.Transparent
        Me.Label记录.Name = "Label记录"
        '
        'Form2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label记录)
        Me.Controls.Add(Me.Label中控)
        Me.Controls.Add(Me.Label投影)
        Me.Controls.Add(Me.Button复位)
        Me.Controls.Add(Me.PictureBox投影机)
        Me.Controls.Add(Me.Label基本参数)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label三洋)
        Me.Controls.Add(Me.receivebytes位数)
        Me.Controls.Add(Me.Label说明)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelDTR)
        Me.Controls.Add(Me.LabelRTS)
        Me.Controls.Add(Me.Button详情记录)
        Me.Controls.Add(Me.Button帮助)
        Me.Controls.Add(Me.Button关于)
        Me.Controls.Add(Me.Label标题)
        Me.Controls.Add(Me.Label明基)
        Me.Controls.Add(Me.ListView投影机)
        Me.Controls.Add(Me.LabelCOM)
        Me.Controls.Add(Me.Pic绿暗)
        Me.Controls.Add(Me.Pic黄暗)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox控制1)
        Me.Controls.Add(Me.GroupBox控制2)
        Me.Controls.Add(Me.Pic黄亮)
        Me.Controls.Add(Me.Pic绿亮)
        Me.Controls.Add(Me.Pic红暗)
        Me.Controls.Add(Me.Pic红亮)
        Me.Controls.Add(Me.PictureBox信息)
        Me.Controls.Add(Me.PictureBox信息1)
        Me.Controls.Add(Me.PictureBox中控机)
        Me.Controls.Add(Me.ListView中控机)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.GroupBox控制1.ResumeLayout(False)
        Me.GroupBox控制2.ResumeLayout(False)
        Me.GroupBox控制2.PerformLayout()
        CType(Me.Pic红暗, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic绿亮, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic黄亮, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic红亮, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic绿暗, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic黄暗, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox信息, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox信息1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox投影机, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox中控机, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox控制1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button投影机 As System.Windows.Forms.Button
    Friend WithEvents Button中控机 As System.Windows.Forms.Button
    Friend WithEvents GroupBox控制2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pic红暗 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCOM As System.Windows.Forms.Label
    Friend WithEvents Pic绿亮 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic黄亮 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic红亮 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic绿暗 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic黄暗 As System.Windows.Forms.PictureBox
    Friend WithEvents 电脑当前时间显示 As System.Windows.Forms.Timer
    Friend WithEvents Label被测对象 As System.Windows.Forms.Label
    Friend WithEvents PictureBox信息 As System.Windows.Forms.PictureBox
    Friend WithEvents MySerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents 秒信号发生器 As System.Windows.Forms.Timer
    Friend WithEvents TimerLED绿 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox信息1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label标题 As System.Windows.Forms.Label
    Friend WithEvents Label明基 As System.Windows.Forms.Label
    Friend WithEvents Button详情记录 As System.Windows.Forms.Button
    Friend WithEvents Button帮助 As System.Windows.Forms.Button
    Friend WithEvents Button关于 As System.Windows.Forms.Button
    Friend WithEvents ListView投影机 As System.Windows.Forms.ListView
    Friend WithEvents LabelRTS As System.Windows.Forms.Label
    Friend WithEvents LabelDTR As System.Windows.Forms.Label
    Friend WithEvents LabelIP As System.Windows.Forms.Label
    Friend WithEvents Label端口 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label说明 As System.Windows.Forms.Label
    Friend WithEvents PictureBox投影机 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox中控机 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView中控机 As System.Windows.Forms.ListView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents receivebytes位数 As System.Windows.Forms.Label
	Friend WithEvents Label三洋 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label基本参数 As System.Windows.Forms.Label
	Friend WithEvents Button复位 As System.Windows.Forms.Button
	Friend WithEvents Label投影 As System.Windows.Forms.Label
	Friend WithEvents Label中控 As System.Windows.Forms.Label
	Friend WithEvents Label记录 As System.Windows.Forms.Label

End Class

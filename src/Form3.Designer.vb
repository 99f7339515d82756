<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListView投影机1 = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ListView投影机1
        '
        Me.ListView投影机1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView投影机1.Location = New System.Drawing.Point(0, 0)
        Me.ListView投影机1.Name = "ListView投影机1"
        Me.ListView投影机1.Size = New System.Drawing.Size(684, 376)
        Me.ListView投影机1.TabIndex = 0
        Me.ListView投影机1.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Location = New System.Drawing.Point(0, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(684, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 400)
        Me.Controls.Add(Me.ListView投影机1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "详情记录"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView投影机1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class

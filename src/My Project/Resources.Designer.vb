Option Strict On
Option Explicit On

Namespace My.Resources

    '此类是由 StronglyTypedResourceBuilder 类通过类似于 ResGen 或 Visual Studio 的工具自动生成的。
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '返回此类使用的缓存的 ResourceManager 实例。
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("中控_模拟测试.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _263() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_263"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("m"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Typed access to My/Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ClipHtml.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Help_24x24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help_24x24"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 文字() As String
            Get
                Return ResourceManager.GetString("文字")
            End Get
        End Property

        Friend ReadOnly Property 行() As String
            Get
                Return ResourceManager.GetString("行")
            End Get
        End Property

        Friend ReadOnly Property 設定が既にあります上書きしますか() As String
            Get
                Return ResourceManager.GetString("設定が既にあります上書きしますか")
            End Get
        End Property

        Friend ReadOnly Property 設定保存確認() As String
            Get
                Return ResourceManager.GetString("設定保存確認")
            End Get
        End Property

        Friend ReadOnly Property 設定削除() As String
            Get
                Return ResourceManager.GetString("設定削除")
            End Get
        End Property

        Friend ReadOnly Property 列幅自動() As String
            Get
                Return ResourceManager.GetString("列幅自動")
            End Get
        End Property

        Friend ReadOnly Property 列幅解除() As String
            Get
                Return ResourceManager.GetString("列幅解除")
            End Get
        End Property
    End Module
End Namespace

Option Strict On
Option Explicit On

Namespace My.Resources

    'The pictures of the start form's buttons and of the database manager's arrows.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MotoSizing.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DD1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DD1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LM1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LM1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Elephant.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property pauze() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pauze"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Recycle() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Recycle"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spelen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("spelen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tile() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tile"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tile3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tile3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volgend() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("volgend"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vorig() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vorig"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

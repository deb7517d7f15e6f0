Namespace My.Resources

    ''' <summary>
    ''' The images of My/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CreditCarder.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PayPal() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PayPal"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unknown() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unknown"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

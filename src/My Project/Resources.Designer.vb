Namespace My.Resources

    ''' <summary>
    ''' The pictures of the About window and the macro window's symbol buttons.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Name_Caller.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property About_Name_Caller() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About_Name_Caller"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face6"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face7"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face8"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face10"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Face11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Face11"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

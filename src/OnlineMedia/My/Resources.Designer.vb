Namespace My.Resources

    'The images of the forms' designers, kept in Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("OnlineMedia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property star_40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("star_40", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property TVFAV_40_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TVFAV_40_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property radiofav_40_copy1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("radiofav_40_copy1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property npfavorities_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("npfavorities_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property data_stream_32_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_stream_32_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property paperclip_40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paperclip_40", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property update_40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("update_40", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property splash1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("splash1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

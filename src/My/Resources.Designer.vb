Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  Strongly typed access to the images in Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MLKanjiTrainer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ColorHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ColorHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DeleteHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DeleteHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DocumentHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DocumentHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditInformationHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditInformationHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditTableHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditTableHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_UndoHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_UndoHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FillLeftHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FillLeftHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FillRightHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FillRightHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ImportXMLHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ImportXMLHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InsertPictureHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InsertPictureHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NavForward() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NavForward"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewDocumentHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewDocumentHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PlayHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PlayHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StopHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StopHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ncheck() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ncheck"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("openHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveHS"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

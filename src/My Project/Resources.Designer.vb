Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the program's resources in My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("O2007SBUWPro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property add_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Access_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Access_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AcctExpress_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AcctExpress_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Excel_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Excel_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Groove_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Groove_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfoPath_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InfoPath_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OnceNote_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OnceNote_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Outlook_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PowerPoint_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PowerPoint_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Project_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Project_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Publisher_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Publisher_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Visio_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Visio_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Word_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Word_Icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folderopen_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folderopen_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property applications_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("applications_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warn"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueBackdrop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueBackdrop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folderclosed_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folderclosed_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property computer_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("computer_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property documents_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("documents_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redo_321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redo_321"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HelpFileFailure() As String
            Get
                Return ResourceManager.GetString("HelpFileFailure")
            End Get
        End Property

        Friend ReadOnly Property BackupSuccess() As String
            Get
                Return ResourceManager.GetString("BackupSuccess")
            End Get
        End Property

        Friend ReadOnly Property BackupFailure() As String
            Get
                Return ResourceManager.GetString("BackupFailure")
            End Get
        End Property

        Friend ReadOnly Property RestoreSuccess() As String
            Get
                Return ResourceManager.GetString("RestoreSuccess")
            End Get
        End Property

        Friend ReadOnly Property RestoreFailure() As String
            Get
                Return ResourceManager.GetString("RestoreFailure")
            End Get
        End Property
    End Module
End Namespace

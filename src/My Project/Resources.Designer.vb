Option Strict On
Option Explicit On

Namespace My.Resources
    ''' <summary>
    ''' The strings of Resources.resx beside this file (frmFileList's control names, captions, font
    ''' and language keys), in the form the resource designer writes.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CydeDor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property chkOutputCDate() As String
            Get
                Return ResourceManager.GetString("chkOutputCDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property chkOutputMDate() As String
            Get
                Return ResourceManager.GetString("chkOutputMDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property chkOutputSize() As String
            Get
                Return ResourceManager.GetString("chkOutputSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmbSeparator() As String
            Get
                Return ResourceManager.GetString("cmbSeparator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmdCancel() As String
            Get
                Return ResourceManager.GetString("cmdCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmdDownC() As String
            Get
                Return ResourceManager.GetString("cmdDownC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmdHelp() As String
            Get
                Return ResourceManager.GetString("cmdHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmdOK() As String
            Get
                Return ResourceManager.GetString("cmdOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmdUpC() As String
            Get
                Return ResourceManager.GetString("cmdUpC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Elements() As String
            Get
                Return ResourceManager.GetString("Elements", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fraElements() As String
            Get
                Return ResourceManager.GetString("fraElements", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fraFileInfos() As String
            Get
                Return ResourceManager.GetString("fraFileInfos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fraFileList() As String
            Get
                Return ResourceManager.GetString("fraFileList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fraFormat() As String
            Get
                Return ResourceManager.GetString("fraFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fraOutput() As String
            Get
                Return ResourceManager.GetString("fraOutput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFileList() As String
            Get
                Return ResourceManager.GetString("frmFileList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property General_Created() As String
            Get
                Return ResourceManager.GetString("General_Created", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property General_LastModified() As String
            Get
                Return ResourceManager.GetString("General_LastModified", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property General_Options() As String
            Get
                Return ResourceManager.GetString("General_Options", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property General_Size() As String
            Get
                Return ResourceManager.GetString("General_Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYNAME_FIELD() As String
            Get
                Return ResourceManager.GetString("KEYNAME_FIELD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYNAME_FIELD_() As String
            Get
                Return ResourceManager.GetString("KEYNAME_FIELD_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lblSeparator() As String
            Get
                Return ResourceManager.GetString("lblSeparator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lstElements() As String
            Get
                Return ResourceManager.GetString("lstElements", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MS_Sans_Serif() As String
            Get
                Return ResourceManager.GetString("MS_Sans_Serif", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property optFormatFormattedText() As String
            Get
                Return ResourceManager.GetString("optFormatFormattedText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property optFormatPlainText() As String
            Get
                Return ResourceManager.GetString("optFormatPlainText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property optOutputFileName() As String
            Get
                Return ResourceManager.GetString("optOutputFileName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property optOutputFullPath() As String
            Get
                Return ResourceManager.GetString("optOutputFullPath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property optOutputPathOnce() As String
            Get
                Return ResourceManager.GetString("optOutputPathOnce", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sepatator_() As String
            Get
                Return ResourceManager.GetString("sepatator_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strSEPARATOR_TABS() As String
            Get
                Return ResourceManager.GetString("strSEPARATOR_TABS", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

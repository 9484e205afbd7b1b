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

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CydeDor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property chkOutputCDate() As String
            Get
                Return ResourceManager.GetString("chkOutputCDate")
            End Get
        End Property

        Friend ReadOnly Property chkOutputMDate() As String
            Get
                Return ResourceManager.GetString("chkOutputMDate")
            End Get
        End Property

        Friend ReadOnly Property chkOutputSize() As String
            Get
                Return ResourceManager.GetString("chkOutputSize")
            End Get
        End Property

        Friend ReadOnly Property cmbSeparator() As String
            Get
                Return ResourceManager.GetString("cmbSeparator")
            End Get
        End Property

        Friend ReadOnly Property cmdCancel() As String
            Get
                Return ResourceManager.GetString("cmdCancel")
            End Get
        End Property

        Friend ReadOnly Property cmdDownC() As String
            Get
                Return ResourceManager.GetString("cmdDownC")
            End Get
        End Property

        Friend ReadOnly Property cmdHelp() As String
            Get
                Return ResourceManager.GetString("cmdHelp")
            End Get
        End Property

        Friend ReadOnly Property cmdOK() As String
            Get
                Return ResourceManager.GetString("cmdOK")
            End Get
        End Property

        Friend ReadOnly Property cmdUpC() As String
            Get
                Return ResourceManager.GetString("cmdUpC")
            End Get
        End Property

        Friend ReadOnly Property Elements() As String
            Get
                Return ResourceManager.GetString("Elements")
            End Get
        End Property

        Friend ReadOnly Property fraElements() As String
            Get
                Return ResourceManager.GetString("fraElements")
            End Get
        End Property

        Friend ReadOnly Property fraFileInfos() As String
            Get
                Return ResourceManager.GetString("fraFileInfos")
            End Get
        End Property

        Friend ReadOnly Property fraFileList() As String
            Get
                Return ResourceManager.GetString("fraFileList")
            End Get
        End Property

        Friend ReadOnly Property fraFormat() As String
            Get
                Return ResourceManager.GetString("fraFormat")
            End Get
        End Property

        Friend ReadOnly Property fraOutput() As String
            Get
                Return ResourceManager.GetString("fraOutput")
            End Get
        End Property

        Friend ReadOnly Property frmFileList() As String
            Get
                Return ResourceManager.GetString("frmFileList")
            End Get
        End Property

        Friend ReadOnly Property General_Created() As String
            Get
                Return ResourceManager.GetString("General_Created")
            End Get
        End Property

        Friend ReadOnly Property General_LastModified() As String
            Get
                Return ResourceManager.GetString("General_LastModified")
            End Get
        End Property

        Friend ReadOnly Property General_Options() As String
            Get
                Return ResourceManager.GetString("General_Options")
            End Get
        End Property

        Friend ReadOnly Property General_Size() As String
            Get
                Return ResourceManager.GetString("General_Size")
            End Get
        End Property

        Friend ReadOnly Property KEYNAME_FIELD() As String
            Get
                Return ResourceManager.GetString("KEYNAME_FIELD")
            End Get
        End Property

        Friend ReadOnly Property KEYNAME_FIELD_() As String
            Get
                Return ResourceManager.GetString("KEYNAME_FIELD_")
            End Get
        End Property

        Friend ReadOnly Property lblSeparator() As String
            Get
                Return ResourceManager.GetString("lblSeparator")
            End Get
        End Property

        Friend ReadOnly Property lstElements() As String
            Get
                Return ResourceManager.GetString("lstElements")
            End Get
        End Property

        Friend ReadOnly Property MS_Sans_Serif() As String
            Get
                Return ResourceManager.GetString("MS_Sans_Serif")
            End Get
        End Property

        Friend ReadOnly Property optFormatFormattedText() As String
            Get
                Return ResourceManager.GetString("optFormatFormattedText")
            End Get
        End Property

        Friend ReadOnly Property optFormatPlainText() As String
            Get
                Return ResourceManager.GetString("optFormatPlainText")
            End Get
        End Property

        Friend ReadOnly Property optOutputFileName() As String
            Get
                Return ResourceManager.GetString("optOutputFileName")
            End Get
        End Property

        Friend ReadOnly Property optOutputFullPath() As String
            Get
                Return ResourceManager.GetString("optOutputFullPath")
            End Get
        End Property

        Friend ReadOnly Property optOutputPathOnce() As String
            Get
                Return ResourceManager.GetString("optOutputPathOnce")
            End Get
        End Property

        Friend ReadOnly Property sepatator_() As String
            Get
                Return ResourceManager.GetString("sepatator_")
            End Get
        End Property

        Friend ReadOnly Property strSEPARATOR_TABS() As String
            Get
                Return ResourceManager.GetString("strSEPARATOR_TABS")
            End Get
        End Property
    End Module
End Namespace

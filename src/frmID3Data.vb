' Partial Windows form that holds private state fields and, when disposed, releases its component
' container before the base form disposes itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class frmID3Data
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

    'Wird vom Windows Form-Designer benötigt.
    Private _components As System.ComponentModel.IContainer

    Private _helpFileName As String
    Private _selectEntryButtons As Button()
    Private _mp3Infos As New clsMP3Infos
    Public intMode As Integer
    Private _entryCollection As Collection
    Private _entryIndex As Integer
    Private _isPopulated As Boolean
    Private _formClosed As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit dispose, not when called from
            ' the finalizer.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Dialog that builds a file-name part selection argument such as "/S=- /P=2 /C=1" and writes it
' into TargetControl. On load it parses any existing argument in that control back into the
' separator, part count and blank-removal fields. It previews the result on the files in colFiles,
' which the scrollbar steps through. The loading flag keeps the change handler silent until setup
' is done.
#Region "using"
Imports App
#End Region
Public NotInheritable Class frmSelNamePart
    Inherits Form
#Region "Public Variables"
    Public TargetControl As Control
    ''' <summary>
    ''' One-based Collection whose items, as strings, are keys into the main form's file list.
    ''' </summary>
    Public colFiles As Collection
#End Region
#Region "Private Variables"

    ''' <summary>
    ''' Shared list holding weak references, so registered dialogs can still be collected; it is
    ''' locked because all instances share it.
    ''' </summary>
    Private Shared frmSelNamePart_Forms As New List(Of WeakReference)
    Private frmSelNamePart_Loading As Boolean

#End Region

#Region "Constructors"
    Public Sub New()

        SyncLock frmSelNamePart_Forms
            frmSelNamePart_Forms.Add(New WeakReference(Me))
        End SyncLock
        Me.frmSelNamePart_Loading = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Events"
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' For separator "-", part count "2" and a checked box this gives "/S=- /P=2 /C=1".
        TargetControl.Text = "/S=" & txtSeparator.Text & " /P=" & cmbPartCount.Text & " /C=" & CStr(CInt(chkRemoveBlanks.CheckState))
        Me.Close()
    End Sub

    Private Sub frmSelNamePart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim args(0) As String

        DialogHelper.TranslateForm(Me, "")
        ControlHelper.SetFormColors(Me, 12936202, 16777215)
        ControlHelper.FillComboBox(Me.cmbPartCount, "", 1)
        ' A scrollbar's reachable maximum is Maximum - LargeChange + 1, so this makes the last
        ' value equal the file count: for 5 files and LargeChange 10, Maximum is 14.
        VScroll1.Maximum = colFiles.Count + VScroll1.LargeChange - 1
        VScroll1.Value = 1
        ' Cleared before SetFileInfo so its forced refresh computes a preview.
        Me.frmSelNamePart_Loading = False
        'Set start values
        SetFileInfo(1)

        FileRenamer.SplitArgs(Me.TargetControl.Text, "/", args)
        If UBound(args) >= 1 Then
            txtSeparator.Text = Replace(args(1), "S=", "")
        End If
        If UBound(args) >= 2 Then
            Try
                ' The combo index is the part count minus one, so "P=2" selects index 1; a bad
                ' value keeps the current selection.
                Me.cmbPartCount.SelectedIndex = CInt(Replace(args(2), "P=", "")) - 1
            Catch ex As Exception

            End Try
        End If
        If UBound(args) >= 3 Then
            Try
                Me.chkRemoveBlanks.CheckState = CType(CInt(Replace(args(3), "C=", "")), CheckState)
            Catch ex1 As Exception
            End Try
        End If
    End Sub

    Private Sub txtSeparator_ChangeSelNamePart(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSeparator.TextChanged, cmbPartCount.SelectedIndexChanged, chkRemoveBlanks.CheckStateChanged
        If Me.frmSelNamePart_Loading Then
            Exit Sub
        End If
        ' An empty separator cannot split the name, so OK is blocked.
        If txtSeparator.Text = "" Then
            cmdOK.Enabled = False
            txtResult.Text = ""
        Else
            cmdOK.Enabled = True
            txtResult.Text = FileRenamer.SelNamePart(FileRenamer.WithoutExtension(txtFileName.Text), txtSeparator.Text, CInt(cmbPartCount.Text), CheckStateConverter.ToBoolean(CType(chkRemoveBlanks.CheckState, Integer), False))
        End If
    End Sub

    Private Sub txtSeparator_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSeparator.Enter
        txtSeparator.SelectionStart = 0
        txtSeparator.SelectionLength = txtSeparator.Text.Length
    End Sub

    Private Sub txtSeparator_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSeparator.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        ' Keys that cannot appear in file names are turned into Chr(0) and discarded.
        If InStr("/\:*?<>|""", Chr(KeyAscii)) > 0 Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub SetFileInfo(ByVal intNr As Integer)
        txtFileName.Text = AppState.MainForm.lstFiles.Items.Item(colFiles.Item(intNr).ToString()).SubItems.Item(3).Text
        txtSeparator_ChangeSelNamePart(txtSeparator, New EventArgs())
    End Sub

    Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
        ' Refreshing only when scrolling ends avoids repeated lookups while dragging.
        If eventArgs.Type = ScrollEventType.EndScroll Then
            SetFileInfo(eventArgs.NewValue)
        End If
    End Sub
#End Region

End Class 'frmSelNamePart

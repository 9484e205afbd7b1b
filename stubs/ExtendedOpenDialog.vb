' Stand-in for the ExtendedOpenDialog library (ExtendedOpenDialog.OpenDialogMain, the base of
' frmOpenStandard), which hooked the native Windows Open dialog and docked the derived UserControl,
' holding add-on controls, to it. That library cannot be had, so this is a small managed dialog
' with only the members frmOpenStandard and its designer use: the folder shown, with an up button,
' a list of the folder's subfolders (shown with a trailing separator) and files, a file-name box,
' a file-type box showing the one pattern listed, OK and Cancel, and the add-on control docked
' below. Hidden entries are not listed. EventFileNameChanged is raised when a file or folder is
' selected in the list and when a folder is entered. After OK, DlgFileName holds the chosen path
' and DlgFileNames every chosen path: the files named in the name box (several as "a" "b"), or,
' when it names no existing file, the folder selected in the list, else the folder shown. A name
' box naming a folder enters it instead. The designer's settings (add-on below, no extension
' added, no check that the file exists) are the only behaviour, so those properties do nothing.
Namespace Global.ExtendedOpenDialog

    Public Enum AddonWindowLocation
        Bottom = 2
    End Enum

    Public Class OpenDialogMain
        Inherits UserControl

        Public Event EventFileNameChanged(ByVal owner As IWin32Window, ByVal newPath As String)

        ''' <summary>The folder shown last, where the next dialog starts.</summary>
        Private Shared mstrLastFolder As String = ""

        Private mfrmHost As Form
        Private mlblLookIn As Label
        Private mtxtFolder As TextBox
        Private WithEvents mcmdUp As Button
        Private WithEvents mlvwItems As ListView
        Private mlblFileName As Label
        Private mtxtFileName As TextBox
        Private mlblFileType As Label
        Private mcmbFileType As ComboBox
        Private WithEvents mcmdOK As Button
        Private mcmdCancel As Button
        Private mstrFolder As String = ""
        Private mstrChosen() As String = New String() {}

        Public Property DlgStartLocation As AddonWindowLocation
        Public Property DlgAddExtension As Boolean
        Public Property DlgCheckFileExists As Boolean

        Public Sub New()
            MyBase.New()
            Dim tlpTop As New TableLayoutPanel
            Dim tlpBottom As New TableLayoutPanel

            mfrmHost = New Form
            mlblLookIn = New Label
            mtxtFolder = New TextBox
            mcmdUp = New Button
            mlvwItems = New ListView
            mlblFileName = New Label
            mtxtFileName = New TextBox
            mlblFileType = New Label
            mcmbFileType = New ComboBox
            mcmdOK = New Button
            mcmdCancel = New Button

            mlblLookIn.AutoSize = True
            mlblLookIn.Anchor = AnchorStyles.Left
            mtxtFolder.Dock = DockStyle.Fill
            mtxtFolder.ReadOnly = True
            mcmdUp.Text = ".."
            mcmdUp.AutoSize = True
            tlpTop.ColumnCount = 3
            tlpTop.RowCount = 1
            tlpTop.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            tlpTop.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            tlpTop.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            tlpTop.Controls.Add(mlblLookIn, 0, 0)
            tlpTop.Controls.Add(mtxtFolder, 1, 0)
            tlpTop.Controls.Add(mcmdUp, 2, 0)
            tlpTop.AutoSize = True
            tlpTop.Dock = DockStyle.Top

            mlvwItems.View = View.List
            mlvwItems.MultiSelect = True
            mlvwItems.HideSelection = False
            mlvwItems.Dock = DockStyle.Fill

            mlblFileName.AutoSize = True
            mlblFileName.Anchor = AnchorStyles.Left
            mtxtFileName.Dock = DockStyle.Fill
            mlblFileType.AutoSize = True
            mlblFileType.Anchor = AnchorStyles.Left
            mcmbFileType.Dock = DockStyle.Fill
            mcmbFileType.DropDownStyle = ComboBoxStyle.DropDownList
            mcmbFileType.Items.Add("*")
            mcmbFileType.SelectedIndex = 0
            mcmdOK.Text = "OK"
            mcmdOK.AutoSize = True
            mcmdCancel.Text = "Cancel"
            mcmdCancel.AutoSize = True
            mcmdCancel.DialogResult = DialogResult.Cancel
            tlpBottom.ColumnCount = 3
            tlpBottom.RowCount = 2
            tlpBottom.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            tlpBottom.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            tlpBottom.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            tlpBottom.Controls.Add(mlblFileName, 0, 0)
            tlpBottom.Controls.Add(mtxtFileName, 1, 0)
            tlpBottom.Controls.Add(mcmdOK, 2, 0)
            tlpBottom.Controls.Add(mlblFileType, 0, 1)
            tlpBottom.Controls.Add(mcmbFileType, 1, 1)
            tlpBottom.Controls.Add(mcmdCancel, 2, 1)
            tlpBottom.AutoSize = True
            tlpBottom.Dock = DockStyle.Bottom

            ' Docking runs from the last control added to the first, so the list, added first,
            ' fills what the others leave.
            Me.Dock = DockStyle.Bottom
            mfrmHost.Controls.Add(mlvwItems)
            mfrmHost.Controls.Add(tlpBottom)
            mfrmHost.Controls.Add(Me)
            mfrmHost.Controls.Add(tlpTop)
            mfrmHost.AcceptButton = mcmdOK
            mfrmHost.CancelButton = mcmdCancel
            mfrmHost.ClientSize = New Size(640, 420)
            mfrmHost.MinimizeBox = False
            mfrmHost.ShowIcon = False
            mfrmHost.ShowInTaskbar = False
            mfrmHost.StartPosition = FormStartPosition.CenterParent
            mfrmHost.Text = Application.ProductName
        End Sub

        ''' <summary>The name box; after OK, the chosen path.</summary>
        Public Property DlgFileName As String
            Get
                Return mtxtFileName.Text
            End Get
            Set(ByVal value As String)
                mtxtFileName.Text = value
            End Set
        End Property

        ''' <summary>After OK, every chosen path.</summary>
        Public ReadOnly Property DlgFileNames As String()
            Get
                Return mstrChosen
            End Get
        End Property

        ' The caption setters keep the current text when handed an empty one.
        Public WriteOnly Property DlgCmdOkCaption As String
            Set(ByVal value As String)
                If value <> "" Then mcmdOK.Text = value
            End Set
        End Property

        Public WriteOnly Property DlgCmdCancelCaption As String
            Set(ByVal value As String)
                If value <> "" Then mcmdCancel.Text = value
            End Set
        End Property

        Public WriteOnly Property DlgLblFileNameCaption As String
            Set(ByVal value As String)
                If value <> "" Then mlblFileName.Text = value
            End Set
        End Property

        Public WriteOnly Property DlgLblFileTypeCaption As String
            Set(ByVal value As String)
                If value <> "" Then mlblFileType.Text = value
            End Set
        End Property

        Public WriteOnly Property DlgLblLookInCaption As String
            Set(ByVal value As String)
                If value <> "" Then mlblLookIn.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Shows the dialog, starting in the folder shown last (or the user's documents folder).
        ''' </summary>
        Public Function ShowDialog() As DialogResult
            Dim objResult As DialogResult

            mstrChosen = New String() {}
            ShowFolder(If(IO.Directory.Exists(mstrLastFolder), mstrLastFolder, Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)))
            objResult = mfrmHost.ShowDialog()
            mstrLastFolder = mstrFolder
            Return objResult
        End Function

        Private Sub ShowFolder(ByVal folder As String)
            Dim strEntries() As String
            Dim strEntry As String

            mlvwItems.BeginUpdate()
            mlvwItems.Items.Clear()
            Try
                strEntries = IO.Directory.GetDirectories(folder)
                Array.Sort(strEntries)
                For Each strEntry In strEntries
                    If (New IO.DirectoryInfo(strEntry).Attributes And IO.FileAttributes.Hidden) = 0 Then mlvwItems.Items.Add(strEntry, IO.Path.GetFileName(strEntry) & IO.Path.DirectorySeparatorChar, "")
                Next
                strEntries = IO.Directory.GetFiles(folder)
                Array.Sort(strEntries)
                For Each strEntry In strEntries
                    If (New IO.FileInfo(strEntry).Attributes And IO.FileAttributes.Hidden) = 0 Then mlvwItems.Items.Add(strEntry, IO.Path.GetFileName(strEntry), "")
                Next
                mstrFolder = folder
            Catch ex As Exception
                ' An unreadable folder leaves the list empty and the message says why.
                MessageBox.Show(mfrmHost, ex.Message, mfrmHost.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mstrFolder = folder
            End Try
            mlvwItems.EndUpdate()
            mtxtFolder.Text = mstrFolder
            RaiseEvent EventFileNameChanged(mfrmHost, mstrFolder)
        End Sub

        Private Sub mcmdUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcmdUp.Click
            Dim objParent As IO.DirectoryInfo = IO.Directory.GetParent(mstrFolder.TrimEnd(IO.Path.DirectorySeparatorChar))
            If objParent IsNot Nothing Then ShowFolder(objParent.FullName)
        End Sub

        Private Sub mlvwItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mlvwItems.SelectedIndexChanged
            Dim strNames As New List(Of String)
            Dim objItem As ListViewItem

            If mlvwItems.SelectedItems.Count = 0 Then Exit Sub
            For Each objItem In mlvwItems.SelectedItems
                If IO.File.Exists(objItem.Name) Then strNames.Add(objItem.Text)
            Next
            If strNames.Count = 1 Then
                mtxtFileName.Text = strNames(0)
            ElseIf strNames.Count > 1 Then
                mtxtFileName.Text = """" & String.Join(""" """, strNames.ToArray) & """"
            End If
            RaiseEvent EventFileNameChanged(mfrmHost, mlvwItems.SelectedItems(0).Name)
        End Sub

        Private Sub mlvwItems_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mlvwItems.DoubleClick
            If mlvwItems.SelectedItems.Count = 0 Then Exit Sub
            If IO.Directory.Exists(mlvwItems.SelectedItems(0).Name) Then
                ShowFolder(mlvwItems.SelectedItems(0).Name)
            Else
                mcmdOK_Click(mcmdOK, EventArgs.Empty)
            End If
        End Sub

        Private Sub mcmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcmdOK.Click
            Dim strText As String = mtxtFileName.Text.Trim
            Dim strNames As New List(Of String)
            Dim strPaths As New List(Of String)
            Dim strName As String

            If strText.StartsWith("""") Then
                For Each strName In strText.Split(""""c)
                    If strName.Trim <> "" Then strNames.Add(strName)
                Next
            ElseIf strText <> "" Then
                strNames.Add(strText)
            End If
            For Each strName In strNames
                strName = IO.Path.Combine(mstrFolder, strName)
                If strNames.Count = 1 And IO.Directory.Exists(strName) Then
                    mtxtFileName.Text = ""
                    ShowFolder(IO.Path.GetFullPath(strName))
                    Exit Sub
                End If
                If IO.File.Exists(strName) Then strPaths.Add(strName)
            Next
            If strPaths.Count = 0 Then
                If mlvwItems.SelectedItems.Count = 1 AndAlso IO.Directory.Exists(mlvwItems.SelectedItems(0).Name) Then
                    strPaths.Add(mlvwItems.SelectedItems(0).Name)
                Else
                    strPaths.Add(mstrFolder)
                End If
            End If
            mstrChosen = strPaths.ToArray
            mtxtFileName.Text = mstrChosen(0)
            mfrmHost.DialogResult = DialogResult.OK
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso mfrmHost IsNot Nothing Then
                ' The host is disposed without this control, which is being disposed already.
                mfrmHost.Controls.Remove(Me)
                mfrmHost.Dispose()
                mfrmHost = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class
End Namespace

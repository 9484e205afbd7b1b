#Region "Imports"
Imports System.Security.Cryptography
Imports System.IO
Imports App
#End Region

Public Class frmFindDuplications
    Private sHelpFile As String = AppState.HelpPrefix & Messages.HELP_FILE
    ''' <summary>
    ''' Holds one string per group of identical files: the paths joined with
    ''' frmFindDuplications_PathSeparator and split again when the tree is built.
    ''' </summary>
    Private ident As Collection
    Private IsLoading As Boolean = True
    ' Flag to signal that the form is loading. Start with initializing controls
    Private CheckingNode As Boolean = False ' We'll use this flag for the node-checking logic

    ''' <summary>
    ''' Both files go through the same SHA-256 algorithm, so the two results are comparable.
    ''' Equal hashes are taken as identical content. A missing or unreadable file throws out of this
    ''' function.
    ''' </summary>
    Private Function CompareHash(ByVal file1Path As String, ByVal file2Path As String) As Boolean
        Dim file1HashAlgorithm As HashAlgorithm = SHA256.Create()
        Dim file1FileStream As New FileStream(file1Path, FileMode.Open, FileAccess.Read, FileShare.Read)
        Dim file1Hash As Byte() = file1HashAlgorithm.ComputeHash(file1FileStream)
        file1FileStream.Close()
        file1FileStream.Dispose()
        Dim file2FileStream As New FileStream(file2Path, FileMode.Open, FileAccess.Read, FileShare.Read)
        Dim file2Hash As Byte() = file1HashAlgorithm.ComputeHash(file2FileStream)
        file2FileStream.Close()
        file2FileStream.Dispose()
        Return BitConverter.ToString(file1Hash) = BitConverter.ToString(file2Hash)
    End Function

    ''' <summary>
    ''' SelectedIndex 0 takes every file, 1 only the selected ones and 2 only the unselected ones.
    ''' Each entry is the size in SizeFormat followed by the full path. fill_lstIdentical assumes
    ''' the size part is exactly 12 characters.
    ''' </summary>
    Private Sub fill_lstFiles()
        For intItem = 0 To AppState.MainForm.lstFiles.Items.Count() - 1
            'Fill lstFiles with the main form's lstFiles
            If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And AppState.MainForm.lstFiles.Items.Item(intItem).Selected = True) Or _
            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And AppState.MainForm.lstFiles.Items.Item(intItem).Selected = False) Then
                ' A file that no longer exists has no content to compare.
                If Not File.Exists(AppState.MainForm.lstFiles.Items.Item(intItem).Name) Then Continue For
                Dim fi As New FileInfo(AppState.MainForm.lstFiles.Items.Item(intItem).Name)
                Dim lFileSize As Long = fi.Length
                lstFiles.Items.Add(Format(lFileSize, Messages.frmFindDuplications_SizeFormat) & AppState.MainForm.lstFiles.Items.Item(intItem).Name)
            End If
        Next intItem
    End Sub


    ''' <summary>
    ''' Takes the last entry as the reference and compares it only with the entries above it that
    ''' have the same size. Matches leave the list with it. Files that match each other but not the
    ''' reference stay for a later round. Every round removes at least one entry, so the loop ends.
    ''' </summary>
    Private Sub fill_lstIdentical()
        Dim i, j As Integer
        Dim temp As String
        Dim strGroup As String

        ident = New Collection
        Do While lstFiles.Items.Count > 0
            i = lstFiles.Items.Count - 1
            ' set reference file
            temp = lstFiles.Items.Item(i).ToString
            ' get the file name (ignore the size)
            strGroup = Mid(temp, 13)
            ' Going downward means RemoveAt(j) never shifts the entries still to be checked. The
            ' reference also stays at Count - 1.
            For j = i - 1 To 0 Step -1
                ' raw comparison; the list is sorted, so stop at the first file of another size
                If Strings.Left(temp, 12) <> Strings.Left(lstFiles.Items.Item(j).ToString, 12) Then Exit For
                ' perform binary comparison only if raw comparison gives the same size
                If CompareHash(Mid(temp, 13), Mid(lstFiles.Items.Item(j).ToString, 13)) Then
                    ' add the name of the identical file to ident(i)(x), where x is not known in advance so a string is used.
                    strGroup = strGroup & Messages.frmFindDuplications_PathSeparator & Mid(lstFiles.Items.Item(j).ToString, 13)
                    ' remove file from original list.
                    lstFiles.Items.RemoveAt(j)
                End If
                ' refresh screen
                Me.Refresh()
            Next j
            ' the reference file is removed from the list; if it has duplicates, its group is added to ident
            lstFiles.Items.RemoveAt(lstFiles.Items.Count - 1)
            ' The string only grew if at least one duplicate was appended, so single files never
            ' form a group.
            If strGroup <> Mid(temp, 13) Then
                ident.Add(strGroup)
            End If
        Loop
        ' if code arrives here, all identical files have been moved to collection
        Dim prefix As String = DialogHelper.GetText(Me.Name, Messages.frmFindDuplications_GroupCaptionKey)
        'sets the name of each node
        tvwIdentical.Nodes.Clear()
        For i = 1 To ident.Count
            Dim group() As String = Split(ident(i).ToString, Messages.frmFindDuplications_PathSeparator)
            ' Placeholders get the group number and the file count. A group of 3 paths has UBound
            ' 2, so the count shown is 3.
            With tvwIdentical.Nodes.Add(Messages.frmFindDuplications_GroupKeyPrefix & i.ToString, Replace(Replace(prefix, Messages.frmFindDuplications_GroupNumberField, i.ToString), Messages.frmFindDuplications_FileCountField, UBound(group) + 1))
                For j = 0 To UBound(group)
                    ' The key and text are the full path. cmdOK_Click reads the text and removes
                    ' it from the main list by that key, so they must match the Name used in
                    ' fill_lstFiles.
                    tvwIdentical.Nodes.Find(Messages.frmFindDuplications_GroupKeyPrefix & i.ToString, True)(0).Nodes.Add(group(j), group(j))
                Next j
                tvwIdentical.Nodes.Item(Messages.frmFindDuplications_GroupKeyPrefix & i.ToString).Expand()
            End With
        Next i

        If tvwIdentical.Nodes.Count > 0 Then
            lblPleaseWait.Visible = False
            ' This enlarges the dialog from the small wait size set in Load.
            Me.Height = 580
            Me.Width = 645
            fraMain.Visible = True
            ' Nodes.Item returns Nothing when no top-level node has this key.
            tvwIdentical.Nodes.Item(Messages.frmFindDuplications_FirstGroupKey).EnsureVisible()
            tvwIdentical.Visible = True
        Else
            Dim sMsg As String

            sMsg = DialogHelper.GetText(Messages.frmFindDuplications_MessagesSection, Messages.frmFindDuplications_NoDuplicatesKey)

            MsgBox(sMsg, MsgBoxStyle.Information, DialogHelper.GetText(Messages.frmFindDuplications_MessagesSection, Messages.frmFindDuplications_NoDuplicatesTitleKey))
            Me.Close()
        End If
    End Sub

#Region "Form events"
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.showHelp(Me, sHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If optNoAction.Checked Then
            'file owner hasn't selected any option. just close.
            Me.Close()
            Return
        End If
        Dim sNodes(tvwIdentical.GetNodeCount(True)) As String
        Dim i As Integer = 0
        ' Only the file nodes under each group are collected. A checked group node adds nothing by
        ' itself.
        For j As Integer = 0 To tvwIdentical.Nodes.Count - 1
            For Each item As TreeNode In tvwIdentical.Nodes.Item(j).Nodes
                'if item is in the checked list
                If item.Checked Then
                    sNodes(i) = item.Text
                    i += 1
                End If
            Next
        Next
        If i <= 0 Then
            'user has selected an option but no file to apply the action to
            Me.Close()
            Return
        End If
        ' re-dimension sNodes
        ReDim Preserve sNodes(i - 1)
        Dim result As Boolean = True
        If optDeleteMarked.Checked Then
            'delete files
            result = FileCopier.deleteFiles(sNodes, True)
        End If
        If optMoveMarked.Checked Then
            If AppState.MainForm.dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
                result = FileCopier.moveFiles(sNodes, AppState.MainForm.dlgFolder.SelectedPath, FileCopier.ExistAction.Prompt, False)
            Else
                result = False
            End If
        End If
        ' When deleting or moving, a file leaves the main list when the action reported success
        ' or the file is gone.
        If optRemoveMarked.Checked Or optDeleteMarked.Checked Or optMoveMarked.Checked Then
            For k As Integer = 0 To sNodes.GetUpperBound(0)
                'remove the file from the main list
                If result Or Not File.Exists(sNodes(k)) Then AppState.MainForm.lstFiles.Items.RemoveByKey(sNodes(k))
            Next
            AppState.MainForm.refreshPreview()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus. The flag is cleared before the scan, so a
    ''' reactivation caused by the MsgBox or Refresh inside it does not start a second scan.
    ''' </summary>
    Private Sub frmFindDuplications_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        If IsLoading Then
            IsLoading = False ' Set the flag to false after initialization
            Me.Cursor = Cursors.WaitCursor
            fill_lstFiles()
            fill_lstIdentical()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub frmFindDuplications_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles MyBase.KeyUp
        If eventArgs.KeyData = Keys.F1 Then
            ControlHelper.showHelp(Me, sHelpFile)
        End If
    End Sub

    Private Sub frmFindDuplications_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.SetToolTips(ToolTip1, Me.cmdCancel, Me.cmdHelp, Me.cmdOK)
        ToolTipHelper.PositionForm(Me, -1, -1)

        ' set dimensions
        Me.Height = 140
        ' This is the small size that shows only the wait label while the scan runs.
        Me.Width = 540
    End Sub

    ''' <summary>
    ''' Setting Checked here raises AfterCheck again. CheckingNode stops that recursion, so a parent
    ''' set below does not push its state back onto its children.
    ''' </summary>
    Private Sub AfterCheck(sender As Object, e As TreeViewEventArgs) Handles tvwIdentical.AfterCheck
        Dim checkedNode As TreeNode = e.Node
        If CheckingNode Then
            Return ' Exit the sub if we are already processing a check event
        End If

        CheckingNode = True ' Set the flag to true
        ' Process all child nodes
        Dim chNode As TreeNode
        Dim parentNode As TreeNode
        ' This counts only direct children. Group nodes have them and file nodes never do.
        If checkedNode.GetNodeCount(False) > 0 Then
            ' If the current node has child nodes, give each child the state of the current node.
            chNode = checkedNode.FirstNode
            While Not chNode Is Nothing
                chNode.Checked = checkedNode.Checked
                chNode = chNode.NextNode
            End While
            ' The node is a child node. Determine if it is the last check box to be checked (or cleared) in a group; if it is, the parent node needs to be checked (or unchecked). The parent check box should only be checked if all child check boxes in the group are checked.
        Else
            parentNode = checkedNode.Parent
            ' Check to see if there are no other siblings that are not checked. If there aren't, then we can check the parent node. Otherwise, clear the parent node, but do not touch the grandparent node.
            If Not parentNode Is Nothing Then
                'We need to set the parent to true by default for the following reason:
                'What if the group node only has 1 child? Then the parent node needs to get checked
                'too.

                'Check the parent node
                parentNode.Checked = True
                ' The parent contains checkedNode, so FirstNode is never Nothing here.
                chNode = parentNode.FirstNode
                Do
                    'If ANY siblings are unchecked, turn the parent node off.
                    If Not chNode.Checked Then
                        parentNode.Checked = False
                        Exit Do
                    End If
                    chNode = chNode.NextNode
                Loop While Not chNode Is Nothing
            End If
        End If
        chNode = Nothing
        parentNode = Nothing
        CheckingNode = False ' Set the flag back to false
    End Sub
#End Region
End Class

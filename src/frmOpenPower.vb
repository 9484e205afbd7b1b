Imports App

''' <summary>
''' Dialog that lists drives, folders and filtered files, and fills AppState.MainForm.lstFichiers
''' with the chosen files. Options, filters and the last folder are kept in settings.
''' </summary>
Public NotInheritable Class frmOpenPower
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------
    '	VARIABLES PRIVEES
    '------------------------------------------------------------------------------------------
    Private mstrHelpFileName As String = AppState.HelpPrefix & StringTable.GetString(21076)
    ''' <summary>
    ''' Path currently listed in lvwFiles, with its trailing backslash, or "" when the drive list is
    ''' shown. FillCmbPathSel and the combo handler compare against it to skip reloading the same
    ''' folder.
    ''' </summary>
    Private mstrSelRepDefault As String
    ''' <summary>
    ''' Re-entry guard. While FillCmbPathSel sets cmbPathSel.SelectedIndex, the SelectedIndexChanged
    ''' handler sees False and does not start a nested refill.
    ''' </summary>
    Private mbolRefillAllowed As Boolean = True
    ''' <summary>
    ''' False while code changes check states, so lstFilters_ItemCheck ignores the ItemCheck events
    ''' raised by SetItemChecked and SetItemCheckState.
    ''' </summary>
    Private mbolFilters As Boolean
    Private mbolAllSelected As Boolean

    '------------------------------------------------------------------------------------------
    '	REGION: CONSTRUCTEURS.
    '------------------------------------------------------------------------------------------
    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        Me.InitializeComponent()

    End Sub

#Region " Procedures "

    ''' <summary>
    ''' Each item's Name holds the full path used by cmdOpen and double-click, and its Text holds
    ''' the display name. A missing folder falls back to the drive list.
    ''' </summary>
    Private Sub PopulatelvwFiles(ByVal PathRoot As String)

        ' On efface le ListView
        Me.lvwFiles.Items.Clear()

        If Not System.IO.Directory.Exists(PathRoot) Then
            PathRoot = ""
        End If

        If PathRoot = "" Then
            ' Affiche les drives disponibles
            Dim drvLoop As System.IO.DriveInfo
            For Each drvLoop In System.IO.DriveInfo.GetDrives()
                Dim volumeLabel As String = ""
                ' VolumeLabel throws for drives that are not ready, such as an empty CD drive.
                ' Those drives are still listed, without a label.
                Try
                    volumeLabel = drvLoop.VolumeLabel
                Catch : End Try

                Me.lvwFiles.Items.Add( _
                    drvLoop.Name, _
                    drvLoop.Name & IIf(volumeLabel = "", _
                    "", _
                    " (" & volumeLabel & ")").ToString, _
                    Me.GetDriveTypeImage(drvLoop.DriveType))
            Next

        Else
            ' On ajoute le dossier parent
            Me.lvwFiles.Items.Add( _
                Strings.Left(PathRoot, InStrRev(ControlHelper.RemoveBackslash(PathRoot), IO.Path.DirectorySeparatorChar)), _
                    "..", _
                    "FolderUp.ico")
            ' In this branch item 0 is always the ".." entry. The hidden lblFolderUp only carries
            ' its tooltip text.
            Me.lvwFiles.Items(0).ToolTipText = Me.lblFolderUp.Text


            ' Affiche la liste des dossiers
            Try
                Dim arrFolders() As String
                Dim strFolder As String
                arrFolders = System.IO.Directory.GetDirectories(PathRoot)
                ' Sorted, as the file system may list in any order.
                Array.Sort(arrFolders)
                For Each strFolder In arrFolders
                    ' The folder key gets a trailing backslash so FillCmbPathSel can split it into
                    ' segments. The display name assumes PathRoot already ends with one.
                    Me.lvwFiles.Items.Add( _
                    ControlHelper.appendBackslash(strFolder), _
                    Strings.Replace(strFolder, PathRoot, ""), _
                    "folder1.ico")

                Next

                ' Affiche la liste des fichiers
                Dim arrFiles() As String
                Dim strFile As String
                arrFiles = System.IO.Directory.GetFiles(PathRoot)
                Array.Sort(arrFiles)
                ' ApplyFilter blanks rejected entries instead of shrinking the array, so ""
                ' entries must be skipped below.
                Me.ApplyFilter(arrFiles)
                For Each strFile In arrFiles
                    If strFile <> "" Then
                        Me.lvwFiles.Items.Add( _
                            strFile, _
                            Strings.Replace(strFile, PathRoot, ""), _
                            "txtfile.ico")
                    End If
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, _
                    DialogHelper.GetText("Messages", "2", New String() {}))
            End Try


        End If

        ' This is set even when listing the folder failed, so the combo and the listing stay on
        ' the same path.
        Me.mstrSelRepDefault = PathRoot
    End Sub

    ''' <summary>
    ''' Reads Filter1, Filter2, … until the first empty value. Each value is a "1" or "0" checked
    ''' flag followed by the pattern, e.g. "1*.txt" becomes a checked "*.txt".
    ''' </summary>
    Private Sub PopulateFilters()

        Dim intIncr As Integer = 0
        Dim strFilter As String
        Dim strFilterSetting As String

        ' Blocks lstFilters_ItemCheck while the list is rebuilt from settings.
        Me.mbolFilters = False
        Me.lstFilters.Items.Clear()

        Do
            intIncr = intIncr + 1
            strFilter = "Filters"
            strFilterSetting = "Filter" & intIncr.ToString
            strFilterSetting = IniFile.fstrGetProfileString(strFilter, strFilterSetting, AppState.SettingsFile)

            If strFilterSetting <> "" Then
                Me.lstFilters.Items.Add(Mid(strFilterSetting, 2))
                If Strings.Left(strFilterSetting, 1) = "1" Then
                    Me.lstFilters.SetItemChecked(Me.lstFilters.Items.Count - 1, True)
                End If
            End If

        Loop While strFilterSetting <> ""
        Me.mbolFilters = True
        ' Refreshes the Edit and Remove buttons for the rebuilt list.
        Me.lstFilters_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Sets to "" every file that matches no checked filter. Matching uses Like on lower-cased
    ''' names. When no filter is checked, every file is blanked.
    ''' </summary>
    Private Sub ApplyFilter(ByRef arrFiles() As String)

        ' Note: ReDim ne peut fonctionner, car Length est ReadOnly...
        Dim intIncr As Integer = arrFiles.Count - 1
        Dim fiLoop As System.IO.FileInfo
        Dim intFiltersCount As Integer
        Dim intIncr2 As Integer
        Dim bolRejected As Boolean

        Do While intIncr >= 0
            fiLoop = New System.IO.FileInfo(arrFiles(intIncr))
            intFiltersCount = Me.lstFilters.Items.Count - 1
            For intIncr2 = 0 To intFiltersCount
                If Me.lstFilters.GetItemChecked(intIncr2) Then
                    If FileRenamer.NormalizeName(fiLoop.Name).ToLower Like Me.lstFilters.Items(intIncr2).ToString.ToLower Then
                        Exit For
                    End If
                End If
            Next

            ' And binds tighter than Or, so this reads: no filter matched, or (the file is hidden
            ' and ShowHiddenFiles is off). A true result blanks the entry.
            bolRejected = (intIncr2 = Me.lstFilters.Items.Count) Or
                ((fiLoop.Attributes And IO.FileAttributes.Hidden) <> 0) And
                Not AppState.ShowHiddenFiles
            If bolRejected Then
                arrFiles(intIncr) = ""
            End If

            intIncr -= 1
        Loop

    End Sub

    ''' <summary>
    ''' Returns keys from imgListTB. NoRootDirectory and Unknown drives fall back to the hard disk
    ''' icon.
    ''' </summary>
    Private Function GetDriveTypeImage(ByVal typDriveType As System.IO.DriveType) As String

        Select Case typDriveType
            Case System.IO.DriveType.Removable
                Return "Removable.ico"
            Case System.IO.DriveType.Network
                Return "Network.ico"
            Case System.IO.DriveType.CDRom
                Return "Cdrom.ico"
            Case System.IO.DriveType.Fixed
                Return "harddisk.ico"
            Case System.IO.DriveType.Ram
                Return "RamDisk.ico"
            Case Else
                Return "harddisk.ico"
        End Select

    End Function

    ''' <summary>
    ''' Rebuilds the combo as Desktop, then every drive, with the selected path's folders inserted
    ''' under its drive. It then lists that path.
    ''' </summary>
    Private Sub FillCmbPathSel(Optional ByVal PathSelected As String = "")

        Const cintImageComboFolderGroup As Integer = 1
        Dim drLoop As System.IO.DriveInfo

        ' On affiche le sablier
        Me.Cursor = Cursors.WaitCursor

        ' Si on a choisi le dossier Desktop, alors
        If PathSelected = "[Desktop]" Then
            PathSelected = ""
        End If

        ' A path that no longer exists falls back to the last listed folder, or else to the drive
        ' list.
        If Not IO.Directory.Exists(PathSelected) And PathSelected <> "" Then
            If IO.Directory.Exists(Me.mstrSelRepDefault) Then
                PathSelected = Me.mstrSelRepDefault
            Else
                PathSelected = ""
            End If
        End If

        ' The trailing backslash is needed so the loop below also finds the last folder segment.
        If PathSelected <> "" Then PathSelected = ControlHelper.appendBackslash(PathSelected)

        ' On ajoute le Desktop comme premier dossier du combo.
        Me.cmbPathSel.Items.Clear()
        Me.cmbPathSel.Items.Add(New clsImageComboItem( _
            "Desktop", _
            "[Desktop]", _
            "desktop.ico", 0))

        ' On liste les disques selon DriveInfo
        For Each drLoop In System.IO.DriveInfo.GetDrives()

            ' On récupère le nom du volume
            Dim volumeLabel As String = ""
            Try
                volumeLabel = drLoop.VolumeLabel
            Catch : End Try

            ' On crée le nom à afficher avec
            ' le volumeLabel si disponible.
            Me.cmbPathSel.Items.Add( _
                New clsImageComboItem( _
                    drLoop.Name & IIf(volumeLabel = "", "", " (" & volumeLabel & ")").ToString, _
                             drLoop.Name, _
                    Me.GetDriveTypeImage(drLoop.DriveType), _
                    cintImageComboFolderGroup _
                ))

            ' On ajoute les dossiers du chemin sélectionné sous son disque (its root: "C:\" or "/")
            If PathSelected <> "" AndAlso String.Compare(IO.Path.GetPathRoot(PathSelected), drLoop.Name, True) = 0 Then

                ' For C:\Data\Sub\ (length 12), the first pass gives "Data", key C:\Data\, level
                ' 2. The second pass gives "Sub", key C:\Data\Sub\, level 3, with the open-folder
                ' icon because ChildPos = 12.
                Dim ParentPos As Integer = drLoop.Name.Length + 1
                Dim ChildPos As Integer
                Dim strFolder As String
                Dim ImageFolder As String
                Dim Level As Integer = 1

                Do
                    Level += 1
                    ChildPos = InStr(ParentPos, PathSelected, IO.Path.DirectorySeparatorChar)
                    If ChildPos = 0 Then
                        Exit Do
                    End If
                    strFolder = Mid(PathSelected, ParentPos, ChildPos - ParentPos)

                    ImageFolder = IIf(ChildPos < PathSelected.Length, "folder1.ico", "FolderOpen.ico").ToString

                    Me.cmbPathSel.Items.Add( _
                        New clsImageComboItem( _
                            strFolder, _
                            Microsoft.VisualBasic.Left(PathSelected, ChildPos), _
                            ImageFolder, _
                            Level) _
                    )

                    ParentPos = ChildPos + 1

                Loop While ChildPos < PathSelected.Length

            End If
        Next

        ' On sélectionne le premier dossier
        If PathSelected = "" Then

            ' Setting SelectedIndex raises cmbPathSel_SelectedIndexChanged before
            ' mstrSelRepDefault is updated.
            cmbPathSel.SelectedIndex = 0

        Else

            Dim intCmbPathLoop As Integer
            ' On sélectionne l'élément voulu dans le combobox
            For intCmbPathLoop = 0 To cmbPathSel.Items.Count - 1
                ' Paths compare without case only where the file system ignores it (Windows).
                If String.Equals(CType(cmbPathSel.Items(intCmbPathLoop), clsImageComboItem).Key, PathSelected, If(IO.Path.DirectorySeparatorChar = "\"c, StringComparison.OrdinalIgnoreCase, StringComparison.Ordinal)) Then
                    Exit For
                End If
            Next
            ' No key matched, e.g. a UNC path that sits under no drive letter, so Desktop is
            ' selected.
            If intCmbPathLoop = cmbPathSel.Items.Count Then
                cmbPathSel.SelectedIndex = 0
            Else
                cmbPathSel.SelectedIndex = intCmbPathLoop
            End If

        End If

        ' On ajoute si nécessaire les répertoires 
        If Me.mstrSelRepDefault <> PathSelected Then
            Me.PopulatelvwFiles(PathSelected)
        End If

        ' In the drive list, both options are disabled. This also stops cmdOpen from taking every
        ' item.
        If mstrSelRepDefault = "" Then
            Me.chkAllFiles.Enabled = False
            Me.chkSubFolders.Enabled = False
        Else
            Me.chkAllFiles.Enabled = True
            If Me.chkAllFiles.CheckState = CheckState.Checked Then
                Me.chkSubFolders.Enabled = True
            End If
        End If

        ' On vide le contenu de la zone de texte des fichiers
        Me.txtFiles.Text = ""
        If Me.txtFiles.Text = "" Then
            ' Cela sélectionne tous les fichiers
            chkAllFiles.CheckState = CheckState.Checked
        End If

        ' On enlève le sablier
        Me.Cursor = Cursors.Default

    End Sub

#End Region

    '------------------------------------------------------------------------------------------
    '	REGION: PROCEDURES DU FORMULAIRE.
    '------------------------------------------------------------------------------------------
    Private Sub chkAllFiles_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllFiles.CheckStateChanged

        ' Checking "all files" clears the manual selection. Clearing txtFiles raises
        ' txtFiles_TextChanged.
        Dim intIncr As Integer

        If Me.chkAllFiles.CheckState = CheckState.Checked Then

            ' Ici, se produit la désélection des fichiers dans le ListView
            Me.chkSubFolders.Enabled = True

            For intIncr = 0 To Me.lvwFiles.Items.Count - 1
                Me.lvwFiles.Items(intIncr).Selected = False
            Next

            ' On efface d'un coup le txtfiles !
            Me.txtFiles.Text = ""

        Else
            Me.chkSubFolders.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The key "[Desktop]" never equals mstrSelRepDefault, so choosing Desktop always reloads the
    ''' drive list.
    ''' </summary>
    Private Sub cmbPathSel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPathSel.SelectedIndexChanged

        ' On récupère que la clé dans le tag de l'objet sélectionné dans le combobox.
        Dim strPathRoot As String = CType(Me.cmbPathSel.SelectedItem, clsImageComboItem).Key

        ' La commande joue si la valeur sélectionné du combo est différente de celle chargée.
        If strPathRoot <> Me.mstrSelRepDefault Then
            If Me.mbolRefillAllowed Then
                Me.mbolRefillAllowed = False
                Me.FillCmbPathSel(strPathRoot)
            End If
            Me.mbolRefillAllowed = True
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        ' Affiche la rubrique d'aide
        ControlHelper.ShowHelp(Me, Me.mstrHelpFileName)

    End Sub

    ''' <summary>
    ''' Collects files into lstFichiers. Selected files go in directly. Selected folders, or the
    ''' current folder when subfolders are requested, are walked breadth-first. Then filters,
    ''' options and the last folder are saved.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen.Click

        Dim intIncr As Integer

        ' On affiche le sablier
        Me.Cursor = Cursors.WaitCursor

        ' On efface le ListBox
        AppState.MainForm.lstFichiers.Items.Clear()

        ' ----------------------------------------------------------------------------------------------
        ' ETAPE 1 Créer un ListBox caché qui contiendra les dossiers
        ' sélectionnés
        ' ----------------------------------------------------------------------------------------------
        Dim lstTemp As New ListBox()

        ' ----------------------------------------------------------------------------------------------
        ' ETAPE 2 On met dans lstfichiers tous les fichiers qui sont sélectionnés    
        ' ----------------------------------------------------------------------------------------------
        For intIncr = 0 To Me.lvwFiles.Items.Count - 1

            ' And binds tighter than Or: the item is selected, or "all files" is checked and
            ' enabled.
            If Me.lvwFiles.Items(intIncr).Selected _
                Or (Me.chkAllFiles.CheckState = CheckState.Checked) And Me.chkAllFiles.Enabled Then

                Dim strFileItem As String = Me.lvwFiles.Items(intIncr).Name
                ' -------------------------------------------------------------------
                ' MODE VISUAL: Si un fichier est sélectionné, 
                ' on l'ajoute à la liste des fichiers à renommer
                ' -------------------------------------------------------------------
                If IO.File.Exists(strFileItem) Then
                    AppState.MainForm.lstFichiers.Items.Add(strFileItem)

                Else
                    ' -------------------------------------------------------------------
                    ' ETAPE 3 On récupère les dossiers pour y inclure tous ses fichiers  
                    ' (not the ".." entry, nor a drive of the drive list)
                    ' -------------------------------------------------------------------
                    If IO.Directory.Exists(strFileItem) And _
                        Me.lvwFiles.Items(intIncr).Selected And Me.lvwFiles.Items(intIncr).Text <> ".." And Me.mstrSelRepDefault <> "" Then lstTemp.Items.Add(strFileItem)

                End If
            End If
        Next

        ' ----------------------------------------------------------------------------------------------
        ' ETAPE 4 Après avoir récupéré les dossiers sélectionnés, s'il est spécifié de les prendre avec
        ' leurs sous-dossiers, alors ajoute tous les fichiers 
        ' ----------------------------------------------------------------------------------------------
        If (Me.chkSubFolders.Enabled And Me.chkSubFolders.CheckState = CheckState.Checked) _
            Or lstTemp.Items.Count > 0 Then
            ' Once a folder is queued, it is walked with all its subfolders whatever chkSubFolders
            ' says. With none queued, the walk starts at the listed folder.
            If lstTemp.Items.Count = 0 Then
                lstTemp.Items.Add(ControlHelper.appendBackslash(mstrSelRepDefault))
            End If
            Dim intPointerB As Integer = 0
            ' lstTemp grows while it is read, so the loop ends only when the pointer catches up
            ' with its count. A folder that fails, e.g. access denied, is skipped and the walk
            ' continues.
            Do
                Try
                    ' Fouille sous dossier
                    Dim arrFolders() As String
                    Dim strLoop As String
                    arrFolders = IO.Directory.GetDirectories(lstTemp.Items(intPointerB).ToString)
                    Array.Sort(arrFolders)
                    ' Ajoute Dossier
                    For Each strLoop In arrFolders
                        lstTemp.Items.Add(strLoop)
                    Next

                    ' Fouille fichiers du dossier
                    Dim arrFiles() As String
                    Dim strFile As String
                    arrFiles = IO.Directory.GetFiles(lstTemp.Items(intPointerB).ToString)
                    Array.Sort(arrFiles)
                    Me.ApplyFilter(arrFiles)

                    ' Ajout fichiers
                    For Each strFile In arrFiles
                        ' Entries blanked by ApplyFilter fail File.Exists and are skipped.
                        If IO.File.Exists(strFile) Then
                            AppState.MainForm.lstFichiers.Items.Add(strFile)
                        End If
                    Next strFile

                Catch

                End Try

                intPointerB += 1
            Loop While intPointerB <> lstTemp.Items.Count
        End If

        ' ************************************************************
        ' Construction des filtres
        ' ************************************************************
        Dim strLoopFilter As String = ""
        ' Writes Filter1..FilterN. After the loop intIncr equals N, so the empty end marker goes
        ' to FilterN+1. With 3 filters, Filter4 is "".
        For intIncr = 0 To Me.lstFilters.Items.Count - 1
            If Me.lstFilters.GetItemChecked(intIncr) Then
                strLoopFilter = "1"
            Else
                strLoopFilter = "0"
            End If
            strLoopFilter += Me.lstFilters.Items(intIncr).ToString
            IniFile.SaveValue("Filters", _
                "Filter" & (intIncr + 1), _
                strLoopFilter, AppState.SettingsFile)
        Next

        ' On met un marquant pour qu'il arrete de lire.
        strLoopFilter = ""
        IniFile.SaveValue("Filters", _
            "Filter" & (intIncr + 1), strLoopFilter, AppState.SettingsFile)

        ' **************************************************************
        ' SAUVEGARDE DES SELECTIONS OPTIONS
        ' **************************************************************
        IniFile.SaveValue("OpenPower", "AllFiles", _
            CStr(CInt(chkAllFiles.CheckState)), AppState.SettingsFile)

        IniFile.SaveValue("OpenPower", "SubFolders", _
            CStr(CInt(chkSubFolders.CheckState)), AppState.SettingsFile)

        '****************************************************************
        ' SAUVEGARDE DU REPERTOIRE DE DEPART
        '*****************************************************************
        If AppState.MainForm.lstFichiers.Items.Count > 0 Then

            ' The folder is only remembered when at least one file was collected.
            IniFile.SaveValue("OpenPower", _
                "LastFolder", Me.mstrSelRepDefault, AppState.SettingsFile)

        End If

        '*****************************************************************************
        ' DEBUT RETOUR AU MODULE PRINCIPAL
        '*****************************************************************************
        Me.Cursor = Cursors.Default
        Me.Visible = False
        'Transfert de la liste des fichiers a renommer vers la liste principale
        FileList.LoadSelection()
        Me.Close()

    End Sub

    Private Sub frmOpenPower_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyData = Keys.F1 Then
            ControlHelper.ShowHelp(Me, Me.mstrHelpFileName)
        End If
    End Sub

    Private Sub frmOpenPower_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intResult As Integer
        Dim strResult As String

        ' On remplace les textes
        DialogHelper.TranslateForm(Me, "OpenPower")

        ToolTipHelper.PositionForm(Me, -1, -1)

        ' On initialise les tooltip des boutons d'options
        ToolTipHelper.SetToolTips(Me.ToolTip1, New Control() {Me.cmdHelp})

        ' Load Settings
        ' SELECTION DES OPTION
        intResult = IniFile.ReadIntKey("OpenPower", "AllFiles", AppState.SettingsFile)
        ' -1 means no stored value, so the designer default stays.
        If intResult <> -1 Then Me.chkAllFiles.CheckState = CType(intResult, CheckState)
        intResult = IniFile.ReadIntKey("OpenPower", "SubFolders", AppState.SettingsFile)
        If intResult <> -1 Then Me.chkSubFolders.CheckState = CType(intResult, CheckState)

        ' On installe les filtres
        Me.PopulateFilters()

        ' Populate the PathSel Combo
        ' LECTURE DU REPERTOIRE D'ENTREE
        strResult = IniFile.fstrGetProfileString("OpenPower", "LastFolder", AppState.SettingsFile)
        FillCmbPathSel(strResult)

    End Sub

    Private Sub frmOpenPower_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' We put the width of the textbox to 
        ' the length of the window
        Me.txtFiles.Width = Me.panButtons.Left - Me.txtFiles.Left - 20

    End Sub

    ''' <summary>
    ''' Item 0 cannot be edited or removed, so the filter list never becomes empty through Remove.
    ''' </summary>
    Private Sub lstFilters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFilters.SelectedIndexChanged
        ' Activate edit button only if necessary
        ControlHelper.SetEnabled(Me.lstFilters.SelectedIndex > 0, New Object() {Me.tlsFilter_Edit, Me.tlsFilter_Remove})
    End Sub

    ''' <summary>
    ''' Item 0 excludes the others: checking it unchecks every other item, and checking another item
    ''' unchecks it. If nothing is left checked, item 0 is checked again.
    ''' </summary>
    Private Sub lstFilters_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstFilters.ItemCheck

        Dim intIncr As Integer

        ' Boutton tout sélectionner décoché...
        If Not Me.mbolFilters Then
            Exit Sub
        End If

        Me.mbolFilters = False

        ' On force comme un gros dur !!!....
        If e.Index <> -1 Then

            ' ItemCheck fires before the change is applied, so the new state is set here first,
            ' and the rules below can read it.
            Me.lstFilters.SetItemCheckState(e.Index, e.NewValue)
            If e.Index = 0 And Me.lstFilters.GetItemChecked(0) Then
                For intIncr = 1 To Me.lstFilters.Items.Count - 1
                    Me.lstFilters.SetItemChecked(intIncr, False)
                Next
            ElseIf e.Index > 0 And Me.lstFilters.GetItemChecked(0) Then
                Me.lstFilters.SetItemChecked(0, False)
            End If

            For intIncr = 0 To Me.lstFilters.Items.Count - 1
                If Me.lstFilters.GetItemChecked(intIncr) Then
                    Exit For
                End If
            Next
            If intIncr = Me.lstFilters.Items.Count Then
                Me.lstFilters.SetItemChecked(0, True)
                If e.Index = 0 Then
                    ' The framework applies e.NewValue after this handler returns. Without this
                    ' line, unchecking item 0 would undo the re-check above.
                    e.NewValue = CheckState.Checked
                End If
            End If

        End If

        Me.mbolFilters = True

        ' Refresh repertoires & fichiers in function
        ' of checked filters
        Me.PopulatelvwFiles(Me.mstrSelRepDefault)

    End Sub

    Private Sub lvwFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFiles.Click

        Dim strFiles As String = ""
        Dim intIncr As Integer
        If Me.lvwFiles.Items.Count > 0 Then
            Me.mbolAllSelected = True
        End If

        For intIncr = 0 To Me.lvwFiles.Items.Count - 1

            If (Me.lvwFiles.Items(intIncr).Selected) And (Me.lvwFiles.Items(intIncr).Text <> "..") Then
                ' ----------------------------------------------------------
                ' Seuls les fichiers seront sélectionnés...
                ' L'ajout des dossiers est fait par un traitement récursif.
                ' ----------------------------------------------------------
                If Mid(Me.lvwFiles.Items(intIncr).Name, 2, 1) <> ":" And IO.Path.DirectorySeparatorChar = "\"c Then
                    strFiles += (" " & Me.lvwFiles.Items(intIncr).Name & vbLf)
                Else
                    strFiles += (" " & Me.lvwFiles.Items(intIncr).Text & vbLf)
                End If
            Else
                ' The flag stays True only when every item is selected and none is "..".
                Me.mbolAllSelected = False
            End If
        Next

        strFiles = Mid(strFiles, 2).Trim()
        Me.txtFiles.Text = strFiles

        ' Verification for chkAllfiles state
        Me.txtFiles_TextChanged(Nothing, Nothing)

    End Sub

    Private Sub lvwFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFiles.DoubleClick

        Dim strPathRoot As String = ""

        ' Check for file or folder
        Try
            ' FocusedItem is Nothing when no item has focus. The key then stays "", and the drive
            ' list is shown.
            strPathRoot = Me.lvwFiles.FocusedItem.Name
        Catch : End Try

        If System.IO.Directory.Exists(strPathRoot) Or strPathRoot = "" Then
            Me.FillCmbPathSel(strPathRoot)
        Else
            If System.IO.File.Exists(strPathRoot) Then
                ' On lance le listing...
                Me.cmdOpen_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    ' Ctrl + A : sélectionne tout, Ctrl + T : inverse la sélection
    Private Sub lvwFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwFiles.KeyDown

        Dim intIncr As Integer
        If e.Control And Me.lvwFiles.Items.Count > 0 Then
            ' Item 0 is left out and deselected. In a folder it is the ".." entry. In the drive
            ' list it is the first drive.
            Me.lvwFiles.BeginUpdate()
            Select Case e.KeyCode
                Case Keys.A ' (select all)
                    mbolAllSelected = Not mbolAllSelected
                    For intIncr = 1 To Me.lvwFiles.Items.Count - 1
                        Me.lvwFiles.Items(intIncr).Selected = mbolAllSelected
                    Next
                    Me.lvwFiles.Items(0).Selected = False

                Case Keys.T
                    For intIncr = 1 To Me.lvwFiles.Items.Count - 1
                        Me.lvwFiles.Items(intIncr).Selected = Not (Me.lvwFiles.Items(intIncr).Selected)
                    Next
                    Me.lvwFiles.Items(0).Selected = False

            End Select
            Me.lvwFiles.EndUpdate()
            ' Rebuilds txtFiles and re-syncs chkAllFiles for the new selection.
            Me.lvwFiles_Click(Nothing, Nothing)
        End If
    End Sub


    '-------------------------------------------------------------------------------------------
    '   REGION: GESTION DES FILTRES
    '-------------------------------------------------------------------------------------------
    ' ************************************************************
    ' Add/Change/Remove [formulaire]
    ' ************************************************************
    Private Sub tlsFilter_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFilter_Add.Click
        Dim strFilter As String = InputBox(Me.lblType.Text, Me.tlsFilter_Add.Text, "", -1, -1)
        If strFilter <> "" Then
            Me.lstFilters.Items.Add(strFilter, True)
        End If
    End Sub

    Private Sub tlsFilter_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFilter_Edit.Click

        Dim strFilter As String = InputBox(Me.lblType.Text, Me.tlsFilter_Edit.Text, Me.lstFilters.SelectedItem.ToString, -1, -1)
        If strFilter <> "" Then
            Dim intItemPos As Integer = Me.lstFilters.SelectedIndex
            ' Removing and inserting keeps the position. SetItemChecked then raises ItemCheck,
            ' which applies the item-0 rule and refreshes the listing.
            Me.lstFilters.Items.RemoveAt(intItemPos)
            Me.lstFilters.Items.Insert(intItemPos, strFilter)
            Me.lstFilters.SetItemChecked(intItemPos, True)
        End If

    End Sub

    Private Sub tlsFilter_Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFilter_Remove.Click

        Dim intResult As MsgBoxResult
        Dim strMessage As String = DialogHelper.GetText("Messages", "1106", New String() {})
        intResult = MsgBox(strMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, DialogHelper.GetText("Messages", "1", New String() {}))
        If intResult = MsgBoxResult.Yes Then
            Me.lstFilters.Items.RemoveAt(Me.lstFilters.SelectedIndex)
            ' The synthetic event re-applies the item-0 rule after the removal and refreshes the
            ' listing.
            Me.lstFilters_ItemCheck(Me.lstFilters, New ItemCheckEventArgs(0, CheckState.Unchecked, CheckState.Unchecked))
        End If

    End Sub


    ' ************************************************************
    ' On met à jour dès lors d'une sélection de fichiers manuelle
    ' ************************************************************
    Private Sub txtFiles_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFiles.TextChanged

        ' Si aucun fichier n'est affiché, pas de problème.
        If Me.lvwFiles.Items.Count = 0 Then
            Exit Sub
        End If

        ' Lorsqu'on change le nom du fichier dans la boite, 
        ' on doit cocher tous les fichiers car il y aura un saut
        ' (sauf si on a un filtre en attente, ...)....
        ' On a tourner la condition vers la sélection manuelle des fichiers.
        Try
            ' Or evaluates both sides. With no focused item, the exception skips the change even
            ' when txtFiles holds text.
            If Me.txtFiles.Text.Trim <> "" Or _
                Me.lvwFiles.FocusedItem.Selected Then
                Me.chkAllFiles.CheckState = CheckState.Unchecked
            Else
                Me.chkAllFiles.CheckState = CheckState.Checked
            End If
        Catch

        End Try

    End Sub


End Class

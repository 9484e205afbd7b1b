' Declares the main form's control fields: the Special, Experts, Tools and Help menu items; the
' main toolbar with its delete-list, take/reject-changes, undo, rename and image-preview buttons;
' a script toolbar for recording and running; and a few panels and labels. Each field is
' WithEvents, so a handler in this partial class that names one in a Handles clause is attached
' whenever that field is assigned, and detached from the previous object at the same moment.
Partial Public NotInheritable Class frmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Because these fields are WithEvents, assigning a different item at run time moves
  ''' Handles-bound handlers to the new item, and setting a field to Nothing leaves those handlers
  ''' unattached.
  ''' </summary>
  Public WithEvents mnuSpecial As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuFileList As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuMP3List As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuID3Data1 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuID3Data2 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuEXIFList As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLineSpecial1 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents mnuCopyFiles As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuMoveFiles As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLineSpecial2 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents mnuExperts As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuFileAttributes As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuDeleteFiles1 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuDeleteFiles2 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuSyncFolders As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuFindDuplications As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuShowAssistant As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLineHelp1 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents mnuHelpContent As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLineHelpContent As System.Windows.Forms.ToolStripSeparator
  Public WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuTest As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain As System.Windows.Forms.ToolStrip
  ''' <summary>
  ''' Uses the extended split-button type rather than the framework's ToolStripSplitButton, so the
  ''' events handled through this field are the ones that type exposes.
  ''' </summary>
  Public WithEvents tlsMain_DelList As clsExtToolStripSplitButton
  ''' <summary>
  ''' The five delete-list menu items are separate fields, so each can have its own Click handler
  ''' rather than one shared handler.
  ''' </summary>
  Public WithEvents tlsMain_DelList_All As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_DelList_Selected As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_DelList_Unselected As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_DelList_Changed As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_DelList_Unchanged As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_Separator2 As System.Windows.Forms.ToolStripSeparator
  ''' <summary>
  ''' Take-changes has a split button plus two plain menu items, while reject and undo use the
  ''' extended single button type.
  ''' </summary>
  Public WithEvents tlsMain_TakeChanges As clsExtToolStripSplitButton
  Public WithEvents tlsMain_TakeChanges1 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_TakeChanges2 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents tlsMain_RejectChanges As clsExtToolStripButton
  Public WithEvents tlsMain_Undo As clsExtToolStripButton
  Public WithEvents tlsMain_Separator3 As System.Windows.Forms.ToolStripSeparator
  ''' <summary>
  ''' The rename buttons are declared out of numeric order (09 after 02). Field declaration order
  ''' has no effect on where the buttons appear, because a ToolStrip shows items in the order they
  ''' are added to its Items collection.
  ''' </summary>
  Public WithEvents tlsMain_Rename01 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename02 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename09 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename03 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename04 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename05 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename06 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename07 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename08 As clsExtToolStripButton
  Public WithEvents tlsMain_Rename10 As clsExtToolStripButton
  Public WithEvents tlsMain_Separator4 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents tlsMain_Rename99 As clsExtToolStripButton
  Public WithEvents tlsMain_Separator5 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents tlsMain_Separator6 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents tlsMain_ImgPreview As clsExtToolStripButton
  ''' <summary>
  ''' A second ToolStrip, separate from tlsMain. Its record, stop and run buttons use the same
  ''' extended button type as the main toolbar.
  ''' </summary>
  Public WithEvents tlsScript As System.Windows.Forms.ToolStrip
  Public WithEvents tlsScript_StartRecord As clsExtToolStripButton
  Public WithEvents tlsScript_StopRecord As clsExtToolStripButton
  Public WithEvents tlsScript_Separator1 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents tlsScript_StartRun As clsExtToolStripButton
  ''' <summary>
  ''' pctStatus and Picture1 are Panels, not PictureBoxes, so they expose only Panel members despite
  ''' their names.
  ''' </summary>
  Public WithEvents pctStatus As System.Windows.Forms.Panel
  Public WithEvents Picture1 As System.Windows.Forms.Panel
  Public WithEvents lblTemp As System.Windows.Forms.Label
  Public WithEvents lbl1_1 As System.Windows.Forms.Label

End Class

Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' Texts from the language file, a profile (INI) file "*.lng" in the application folder.
    ''' Sections are form names, "Messages" and others. In a form's section, "Caption" is the
    ''' form caption, a control or menu item Name is its text and Name.Item0, Name.Item1, ...
    ''' the items of a list, ending at the first missing one.
    ''' </summary>
    Friend Module DialogHelper
        ''' <summary>Section of the standard open dialog's texts; also its section in the main INI.</summary>
        Friend Const OPEN_STANDARD_SECTION As String = "OpenStandard"
        ''' <summary>Section of the button captions shared by the dialogs.</summary>
        Friend Const Resource_Labels As String = "Labels"

        ''' <summary>Path of the language file in use; AppStartup.Initialize sets it.</summary>
        Friend LanguageFile As String = ""

        ''' <summary>
        ''' The text of key in section, or "" when there is none. %1, %2, ... are replaced by the
        ''' arguments in turn, and \n by a line break.
        ''' </summary>
        Friend Function GetText(ByVal section As String, ByVal key As String, ByVal ParamArray args() As Object) As String
            Return ControlHelper.FormatText(IniFile.fstrGetProfileString(section, key, LanguageFile), args).Replace("\n", vbCrLf)
        End Function

        ''' <summary>
        ''' Sets the caption, control and menu texts and list items of form from the
        ''' section named section (the form's Name when ""), and the items of the tool strips in
        ''' extra (one, or an array of them). Only what the section holds is set, so other texts
        ''' stay. A list is filled only when it is empty, and then its first item is selected; a
        ''' list filled from this section before gets the texts of the section again.
        ''' </summary>
        Friend Sub TranslateForm(ByVal form As Form, ByVal section As String, Optional ByVal extra As Object = Nothing)
            If section = "" Then section = form.Name
            Dim text As String = GetText(section, "Caption")
            If text <> "" Then form.Text = text
            TranslateControls(form.Controls, section)

            If TypeOf extra Is ToolStrip Then
                TranslateItems(DirectCast(extra, ToolStrip).Items, section)
            ElseIf TypeOf extra Is Object() Then
                For Each strip As Object In DirectCast(extra, Object())
                    If TypeOf strip Is ToolStrip Then TranslateItems(DirectCast(strip, ToolStrip).Items, section)
                Next
            End If
        End Sub

        Private Sub TranslateControls(ByVal controls As Control.ControlCollection, ByVal section As String)
            Dim text As String
            For Each ctl As Control In controls
                If ctl.Name <> "" Then
                    text = GetText(section, ctl.Name)
                    If text <> "" Then ctl.Text = text
                    If TypeOf ctl Is ComboBox Then
                        If FillList(DirectCast(ctl, ComboBox).Items, section, ctl.Name) Then DirectCast(ctl, ComboBox).SelectedIndex = 0
                    ElseIf TypeOf ctl Is ListBox Then
                        With DirectCast(ctl, ListBox)
                            If FillList(.Items, section, ctl.Name) AndAlso .SelectionMode <> SelectionMode.None Then .SelectedIndex = 0
                        End With
                    End If
                End If
                If TypeOf ctl Is ToolStrip Then TranslateItems(DirectCast(ctl, ToolStrip).Items, section)
                TranslateControls(ctl.Controls, section)
            Next
        End Sub

        Private Sub TranslateItems(ByVal items As ToolStripItemCollection, ByVal section As String)
            Dim text As String
            For Each item As ToolStripItem In items
                If item.Name <> "" Then
                    text = GetText(section, item.Name)
                    If text <> "" Then item.Text = text
                End If
                If TypeOf item Is ToolStripDropDownItem Then TranslateItems(DirectCast(item, ToolStripDropDownItem).DropDownItems, section)
            Next
        End Sub

        ''' <summary>
        ''' Puts the section's items for the list named name into an empty list and returns True;
        ''' a list holding as many items gets the texts again in place of its text items.
        ''' </summary>
        Private Function FillList(ByVal items As IList, ByVal section As String, ByVal name As String) As Boolean
            Dim texts As New List(Of String)
            Do
                Dim text As String = GetText(section, name & ".Item" & texts.Count.ToString)
                If text = "" Then Exit Do
                texts.Add(text)
            Loop
            If texts.Count = 0 Then Return False
            If items.Count = 0 Then
                For Each text As String In texts
                    items.Add(text)
                Next
                Return True
            End If
            If items.Count = texts.Count Then
                For i As Integer = 0 To texts.Count - 1
                    If TypeOf items(i) Is String Then items(i) = texts(i)
                Next
            End If
            Return False
        End Function
    End Module
End Namespace

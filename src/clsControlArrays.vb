Public NotInheritable Class clsControlArrays

    '============================================================================
    'This class collects and controls access to controls and control arrays.
    '============================================================================

#Region "subs and functions"

    ''' <summary>
    ''' Returns an array whose position equals the numeric suffix. Indices with no matching control
    ''' hold Nothing. The element type is taken from the last control found, so every match must be
    ''' of that type for ToArray to succeed.
    ''' </summary>
    Public Shared Function getControlArray(ByVal myForm As Form, ByVal controlName As String) As Array

        ' How to use clsControlArrays.getControlArray:
        ' -----------------------------------------------------
        ' requires that the control name carries a recurring integer string (suffix) that starts with 0
        ' only these control indices that match with the given control name are gathered
        ' returns an array of resp. control type
        ' -----------------------------------------------------
        Dim dynamicCntrlCollection As New ArrayList
        Dim maxIndex As Short = -1
        Dim controlIndex As Short
        Dim strIndex As String
        Dim controlsOfMyForm As ArrayList = clsControlArrays.gatherAllControls(myForm)
        Dim typeOfControl As Type = Nothing

        ' determine highest control index
        For Each c As Object In controlsOfMyForm
            ' This is a case-insensitive prefix test. A longer name such as "btnOk1" under prefix
            ' "btn" is then dropped, because its suffix is not numeric.
            If c.Name.ToLower().IndexOf(controlName.ToLower()) = 0 Then
                strIndex = CStr(c.Name.Substring(controlName.Length))
                If clsControlArrays.IsNumeric(strIndex) Then
                    If CShort(strIndex) > maxIndex Then
                        maxIndex = CShort(strIndex)
                    End If
                End If
            End If
        Next

        ' Returns Nothing when no control matched, not an empty array.
        If maxIndex > -1 Then
            ' this portion determines the type of the controls
            For controlIndex = 0 To maxIndex
                Dim ctrl As Control = clsControlArrays.arrayControl(controlsOfMyForm, controlName, controlIndex)
                If Not ctrl Is Nothing Then
                    typeOfControl = ctrl.GetType()
                End If
                dynamicCntrlCollection.Add(ctrl)
            Next
        End If

        If typeOfControl Is Nothing Then Return Nothing

        ' must NOT return an ArrayList here, because ArrayList is not an Array
        Return dynamicCntrlCollection.ToArray(typeOfControl)

    End Function

    ' determines the index of a control array if one of its elements fires an event
    Public Shared Function getIndexOfEventSender(ByVal eventSender As Object, Optional ByVal strSeparator As String = "_") As Integer
        Dim ctrlInd As String

        ' use the control's name to get the index suffix behind the separator
        ctrlInd = CType(eventSender, Control).Name
        ' InStrRev gives the 1-based position of the last separator, which equals the 0-based
        ' start of the text after it. For "txt_3", InStrRev returns 4 and Substring(4) gives "3".
        ' With no separator, the whole name is tested.
        ctrlInd = ctrlInd.Substring(InStrRev(ctrlInd, strSeparator))

        ' Calls this class's private IsNumeric, which accepts anything CInt can convert.
        If IsNumeric(ctrlInd) Then
            Return CInt(ctrlInd)
        End If

        ' no control index found
        Return -1
    End Function

    ' recursively collect all controls starting from a specified control (or top node or ultimate parent like a form)
    Public Shared Function gatherAllControls(ByVal CtrlStart As Object) As ArrayList

        Dim directChilds As ArrayList
        Dim ctl As Control
        Dim mnuStrp As MenuStrip
        Dim mnuItm As Object
        Dim allChildsOfChilds As ArrayList
        Dim ddItm As ToolStripMenuItem
        Dim dditm2 As Object
        Dim ctlsDDown As ArrayList

        Dim comCtrls As New ArrayList

        ' add current control only if it is not the top node or ultimate parent (like a form)
        ' otherwise the ultimate parent would appear twice in the list
        If Not TypeOf CtrlStart Is Form Then
            ' A Form start object is left out, so the form itself never appears in its own list.
            comCtrls.Add(CtrlStart)
        End If

        ' include child controls from panels and tab controls and any other controls that implement "Controls" property
        Try
            ' Every control with children is walked (GroupBox, Panel, TabPage, and a form not
            ' shown yet); menu items are not Controls and are walked by the branches below.
            If TypeOf CtrlStart Is Control AndAlso CType(CtrlStart, Control).HasChildren Then
                For Each ctl In CType(CtrlStart.Controls, IEnumerable)
                    directChilds = clsControlArrays.gatherAllControls(ctl)
                    comCtrls.AddRange(directChilds)
                Next
            End If
        Catch ex As Exception
        End Try

        ' run recursively through the menu items and add them to the list

        If TypeOf CtrlStart Is MenuStrip Then
            mnuStrp = CType(CtrlStart, MenuStrip)
            For Each mnuItm In mnuStrp.Items
                allChildsOfChilds = clsControlArrays.gatherAllControls(mnuItm)
                comCtrls.AddRange(allChildsOfChilds)
            Next
        ElseIf TypeOf CtrlStart Is ToolStripMenuItem Then
            ddItm = CType(CtrlStart, ToolStripMenuItem)
            For Each dditm2 In ddItm.DropDownItems
                ctlsDDown = clsControlArrays.gatherAllControls(dditm2)
                comCtrls.AddRange(ctlsDDown)
            Next
        End If

        Return comCtrls
    End Function

    Private Shared Function arrayControl(ByVal colCtrls As ArrayList, ByVal ctrlName As String, ByVal ctrlIndex As Short) As Control

        Dim retCtrl As Control
        ' The index is appended with no separator, so "txtName" with index 3 looks for "txtName3".
        ctrlName = ctrlName + CStr(ctrlIndex)

        'look for the control with the given name and index suffix

        Dim i As Integer = 0
        Do While i < colCtrls.Count
            Try
                ' Items that are not Controls, such as menu items, fail this cast and are skipped
                ' by the Catch.
                retCtrl = CType(colCtrls(i), Control)
                If String.Compare(retCtrl.Name, ctrlName, True) = 0 Then Return retCtrl
            Catch ex As Exception

            End Try

            i += 1
        Loop

        Return Nothing
    End Function

    ''' <summary>
    ''' An empty suffix, where the name equals the prefix exactly, fails the conversion and counts
    ''' as not numeric.
    ''' </summary>
    Private Shared Function IsNumeric(ByVal strIndex As String) As Boolean
        Try
            Dim i As Integer = CInt(strIndex)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

End Class

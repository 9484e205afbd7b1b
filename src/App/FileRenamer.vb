Imports CydeDor

Namespace Global.App
    ''' <summary>
    ''' The rename engine of the rename dialogs. Every operation works on the rows that the Apply-to
    ''' combo of the main window picks (0 all, 1 selected, 2 unselected, -1 none), writes the proposed
    ''' name into column 3 and ends with refreshPreview. Columns 9-20 belong to refreshPreview and are
    ''' never touched here. Unless an operation says otherwise, it changes the name without its
    ''' extension and keeps the extension.
    ''' </summary>
    Friend Module FileRenamer

        ''' <summary>
        ''' The case codes of frmULCase in the order of its options 1-5: lower case, upper case, first
        ''' letter upper case, each word upper case, case inverted.
        ''' </summary>
        Private ReadOnly CaseKeys() As Integer = {23398, 23393, 23383, 23388, 23403}

        ''' <summary>Characters a DOS name may hold besides the ASCII letters and digits.</summary>
        Private Const DosNameChars As String = "!#$%&'()-@^_`{}~"

        ''' <summary>Format of the current date and time that frmInsert inserts ("%@&amp;0%").</summary>
        Private Const NowFormat As String = "yyyy-MM-dd HH-mm-ss"

        ''' <summary>Year, month, day, hour, minute and second, the date parts of the name structure.</summary>
        Private ReadOnly DateParts() As String = {"yyyy", "MM", "dd", "HH", "mm", "ss"}

        ''' <summary>The clsMP3Infos properties of the name-structure file contents 1-5.</summary>
        Private ReadOnly Mp3Properties() As String = {"ID3_Artist_v1", "ID3_SongTitle_v1", "ID3_Album_v1", "ID3_Track_v1", "ID3_Year_v1"}

#Region "Name helpers"

        ''' <summary>
        ''' The extension of a name or path: from its last dot on, or after it when includeDot is
        ''' False; "" when there is no dot after the last folder separator.
        ''' </summary>
        Public Function GetFileExtension(ByVal name As String, ByVal includeDot As Boolean) As String
            Dim dot As Integer = InStrRev(name, ".")
            If dot = 0 OrElse dot < InStrRev(name, "\") OrElse dot < InStrRev(name, "/") Then Return ""
            Return Mid(name, If(includeDot, dot, dot + 1))
        End Function

        ''' <summary>
        ''' The name or path without its extension, so WithoutExtension(x) &amp; GetFileExtension(x, True) = x.
        ''' </summary>
        Public Function WithoutExtension(ByVal name As String) As String
            Return name.Substring(0, name.Length - GetFileExtension(name, True).Length)
        End Function

        ''' <summary>
        ''' The part-th piece (1-based) of name split at separator, "" when there is none; trimmed
        ''' when removeBlanks is set.
        ''' </summary>
        Public Function SelNamePart(ByVal name As String, ByVal separator As String, ByVal part As Integer, ByVal removeBlanks As Boolean) As String
            Dim parts() As String = Split(name, separator)
            If part < 1 OrElse part > parts.Length Then Return ""
            If removeBlanks Then Return parts(part - 1).Trim()
            Return parts(part - 1)
        End Function

        ''' <summary>
        ''' Splits an option string such as "/S=- /P=2 /C=1" (frmSelNamePart) at the delimiter. The
        ''' one blank written before each delimiter is dropped, so the pieces are "", "S=-", "P=2" and
        ''' "C=1"; a blank that is itself the separator ("/S=  /P=2") is kept.
        ''' </summary>
        Public Sub SplitArgs(ByVal text As String, ByVal delimiter As String, ByRef args() As String)
            args = Split(text, delimiter)
            For i As Integer = 0 To args.Length - 2
                If args(i).EndsWith(" ") Then args(i) = args(i).Substring(0, args(i).Length - 1)
            Next
        End Sub

        ''' <summary>
        ''' Gives a name without extension a trailing dot, so that a filter such as "*.*" matches it
        ''' with Like as it does in a file dialog.
        ''' </summary>
        Public Function NormalizeName(ByVal name As String) As String
            If GetFileExtension(name, True) = "" Then Return name & "."
            Return name
        End Function

        ''' <summary>
        ''' Sort key of the name columns 1-3: lower case, with every run of digits padded to 20 places,
        ''' so "file9" sorts before "file10".
        ''' </summary>
        Public Function NaturalSortKey(ByVal text As String) As String
            Return System.Text.RegularExpressions.Regex.Replace(text.ToLowerInvariant(), "\d+", Function(m) m.Value.PadLeft(20, "0"c))
        End Function

#End Region

#Region "Rows"

        ''' <summary>The rows of the Apply-to scope, in list order.</summary>
        Private Function ScopeItems() As List(Of ListViewItem)
            Dim items As New List(Of ListViewItem)
            Dim scope As Integer = AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex
            For Each item As ListViewItem In AppState.MainForm.lstFiles.Items
                If scope = 0 OrElse (scope = 1 AndAlso item.Selected) OrElse (scope = 2 AndAlso Not item.Selected) Then items.Add(item)
            Next
            Return items
        End Function

        ''' <summary>
        ''' Sets column 3 of every row in scope to change(row, index in scope, column 3), then
        ''' refreshes the main list.
        ''' </summary>
        Private Sub ChangeFullNames(ByVal change As Func(Of ListViewItem, Integer, String, String))
            Dim items As List(Of ListViewItem) = ScopeItems()
            For i As Integer = 0 To items.Count - 1
                items(i).SubItems(3).Text = change(items(i), i, items(i).SubItems(3).Text)
            Next
            AppState.MainForm.refreshPreview()
        End Sub

        ''' <summary>As ChangeFullNames, on the name without extension; the extension is kept.</summary>
        Private Sub ChangeNames(ByVal change As Func(Of ListViewItem, Integer, String, String))
            ChangeFullNames(Function(item, index, fullName) change(item, index, WithoutExtension(fullName)) & GetFileExtension(fullName, True))
        End Sub

#End Region

#Region "Text pieces"

        ''' <summary>
        ''' Puts text into name after pos characters, counted from the left (align 0) or from the
        ''' right (align 1); sep goes between text and name on each side where they meet.
        ''' </summary>
        Private Function InsertAt(ByVal name As String, ByVal text As String, ByVal sep As String, ByVal pos As Integer, ByVal align As Integer) As String
            Dim at As Integer = Math.Min(pos, name.Length)
            If align = 1 Then at = name.Length - at
            Dim head As String = name.Substring(0, at)
            Dim tail As String = name.Substring(at)
            Return head & If(head = "", "", sep) & text & If(tail = "", "", sep) & tail
        End Function

        ''' <summary>
        ''' Puts text before (or after) each occurrence of any of chars in name, or only the first
        ''' one when onlyOnce is set.
        ''' </summary>
        Private Function InsertAround(ByVal name As String, ByVal text As String, ByVal sep As String, ByVal chars As List(Of String), ByVal after As Boolean, ByVal onlyOnce As Boolean) As String
            Dim i As Integer = 0
            Do While i < name.Length
                Dim hit As String = Nothing
                For Each c As String In chars
                    If c <> "" AndAlso String.CompareOrdinal(name, i, c, 0, c.Length) = 0 Then
                        hit = c
                        Exit For
                    End If
                Next
                If hit Is Nothing Then
                    i += 1
                Else
                    Dim at As Integer = If(after, i + hit.Length, i)
                    Dim inserted As String = InsertAt(name, text, sep, at, 0)
                    ' Scanning goes on behind the hit and the inserted text.
                    i = at + (inserted.Length - name.Length) + If(after, 0, hit.Length)
                    name = inserted
                    If onlyOnce Then Exit Do
                End If
            Loop
            Return name
        End Function

        ''' <summary>Replaces the characters posFrom..posTo (1-based, inclusive, clamped to the name).</summary>
        Private Function ReplaceRange(ByVal name As String, ByVal posFrom As Integer, ByVal posTo As Integer, ByVal replacement As String) As String
            posFrom = Math.Max(posFrom, 1)
            posTo = Math.Min(posTo, name.Length)
            If posFrom > posTo Then Return name
            Return name.Substring(0, posFrom - 1) & replacement & name.Substring(posTo)
        End Function

        ''' <summary>
        ''' Same steps as the preview of frmMove: cut moveFrom..moveTo out, then insert it before
        ''' position insertBefore of what remains. A range outside the name leaves it unchanged.
        ''' </summary>
        Private Function MoveRange(ByVal name As String, ByVal moveFrom As Integer, ByVal moveTo As Integer, ByVal insertBefore As Integer) As String
            If moveFrom < 1 OrElse moveTo < moveFrom OrElse moveFrom > name.Length OrElse insertBefore < 1 Then Return name
            Dim rest As String = Strings.Left(name, moveFrom - 1) & Mid(name, moveTo + 1)
            Return Strings.Left(rest, insertBefore - 1) & Mid(name, moveFrom, moveTo - moveFrom + 1) & Mid(rest, insertBefore)
        End Function

        ''' <summary>text in the case of one of CaseKeys.</summary>
        Private Function ConvertCase(ByVal text As String, ByVal caseKey As Integer) As String
            Dim chars() As Char = text.ToLower().ToCharArray()
            Select Case caseKey
                Case 23393
                    Return text.ToUpper()
                Case 23383
                    For i As Integer = 0 To chars.Length - 1
                        If Char.IsLetter(chars(i)) Then
                            chars(i) = Char.ToUpper(chars(i))
                            Exit For
                        End If
                    Next
                Case 23388
                    ' A word starts after any character that is not a letter, digit or apostrophe.
                    For i As Integer = 0 To chars.Length - 1
                        If i = 0 OrElse Not (Char.IsLetterOrDigit(chars(i - 1)) OrElse chars(i - 1) = "'"c) Then chars(i) = Char.ToUpper(chars(i))
                    Next
                Case 23403
                    chars = text.ToCharArray()
                    For i As Integer = 0 To chars.Length - 1
                        chars(i) = If(Char.IsUpper(chars(i)), Char.ToLower(chars(i)), Char.ToUpper(chars(i)))
                    Next
            End Select
            Return New String(chars)
        End Function

        ''' <summary>Keeps the characters a DOS name may hold.</summary>
        Private Function DosName(ByVal name As String) As String
            Dim result As New System.Text.StringBuilder
            For Each c As Char In name
                If (AscW(c) < 128 AndAlso Char.IsLetterOrDigit(c)) OrElse DosNameChars.IndexOf(c) >= 0 Then result.Append(c)
            Next
            Return result.ToString()
        End Function

#End Region

#Region "File data"

        ''' <summary>
        ''' The date of the date-source lists (frmDateTime cmbSource, frmNumber cmbSource before its
        ''' item 2 is removed): 0 created, 1 modified, 2 now, 3 EXIF date taken (the modified date
        ''' when the file has none).
        ''' </summary>
        Private Function SourceDate(ByVal item As ListViewItem, ByVal source As Integer) As Date
            Dim path As String = item.Name
            Select Case source
                Case 0
                    Return IO.File.GetCreationTime(path)
                Case 2
                    Return Now
                Case 3
                    Dim taken As Date
                    If ExifTaken(item, taken) Then Return taken
            End Select
            Return IO.File.GetLastWriteTime(path)
        End Function

        ''' <summary>The EXIF date taken of a row, as ExifDates.ReadDateTaken writes it into column 6; False when the file has none.</summary>
        Private Function ExifTaken(ByVal item As ListViewItem, ByRef taken As Date) As Boolean
            Return Date.TryParseExact(ExifDates.ReadDateTaken(item.Index), "yyyy-MM-dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, taken)
        End Function

        ''' <summary>A property of the file's EXIF data (clsEXIF), "" when it has none.</summary>
        Private Function ExifValue(ByVal path As String, ByVal propertyName As String) As String
            Dim exif As Object = New clsEXIF(path)
            Try
                If exif.isLoaded Then Return CStr(CallByName(exif, propertyName, CallType.Get))
            Catch ex As Exception
            Finally
                exif.Dispose()
            End Try
            Return ""
        End Function

        ''' <summary>A property of the file's MP3 data (clsMP3Infos), "" when it has none.</summary>
        Private Function Mp3Value(ByVal path As String, ByVal propertyName As String) As String
            Dim mp3 As Object = New clsMP3Infos()
            Try
                mp3.FilePath = path
                If mp3.getFileInfos() Then Return CStr(CallByName(mp3, propertyName, CallType.Get)).Trim()
            Catch ex As Exception
            Finally
                mp3.Dispose()
            End Try
            Return ""
        End Function

        ''' <summary>
        ''' A date source of frmInsert ("$D" file date, "$XD2" EXIF taken, "$XG5"/"$XG7" GPS latitude
        ''' / longitude) in format fmt.
        ''' </summary>
        Private Function SourceText(ByVal item As ListViewItem, ByVal code As String, ByVal fmt As String) As String
            Dim value As String
            Select Case code
                Case "$D("
                    Return SourceDate(item, 1).ToString(fmt)
                Case "$XD2("
                    Dim taken As Date
                    If ExifTaken(item, taken) Then Return taken.ToString(fmt)
                    Return ""
                Case "$XG5("
                    value = ExifValue(item.Name, "GPSLatitude")
                Case Else
                    value = ExifValue(item.Name, "GPSLongitude")
            End Select
            Dim number As Double
            If fmt <> "" AndAlso Double.TryParse(value, number) Then Return number.ToString(fmt)
            Return value
        End Function

#End Region

#Region "Operations of the rename dialogs"

        ''' <summary>
        ''' frmNumber. Numbers the rows in list order or, when randomOrder is checked, in random order,
        ''' from start by stepSize in style (CheckStateConverter.FormatInStyle), padded to
        ''' digitsIndex digits (0 = as wide as the widest number). restartAt (-1 never) starts a new
        ''' count per folder (0) or per day (1), month (2) or year (3) of date source. The number goes
        ''' in at pos, counted from the align side (pos 0 gives prefix or suffix), joined with sep
        ''' (ChrW(255) = a blank); with replaceName checked the name becomes newName first.
        ''' </summary>
        Public Sub funcNumber(ByVal start As Integer, ByVal stepSize As Integer, ByVal style As Integer, ByVal restartAt As Integer, ByVal source As Integer, ByVal digitsIndex As Integer, ByVal randomOrder As CheckState, ByVal pos As Integer, ByVal align As Integer, ByVal sep As String, ByVal replaceName As CheckState, ByVal newName As String)
            Dim order As List(Of ListViewItem) = ScopeItems()
            Dim numbers As New Dictionary(Of ListViewItem, String)
            Dim counters As New Dictionary(Of String, Integer)
            Dim width As Integer = digitsIndex
            Dim n As Integer

            If sep = ChrW(255) Then sep = " "
            ' frmNumber's copy of the date-source list lacks item 2 (now).
            If source >= 2 Then source += 1
            If randomOrder = CheckState.Checked Then
                Dim generator As New Random()
                For i As Integer = order.Count - 1 To 1 Step -1
                    Dim j As Integer = generator.Next(i + 1)
                    Dim swap As ListViewItem = order(i)
                    order(i) = order(j)
                    order(j) = swap
                Next
            End If
            For Each item As ListViewItem In order
                Dim group As String = ""
                Select Case restartAt
                    Case 0 : group = item.SubItems(1).Text.ToLowerInvariant()
                    Case 1 : group = SourceDate(item, source).ToString("yyyyMMdd")
                    Case 2 : group = SourceDate(item, source).ToString("yyyyMM")
                    Case 3 : group = SourceDate(item, source).ToString("yyyy")
                End Select
                If Not counters.TryGetValue(group, n) Then n = start
                counters(group) = n + stepSize
                numbers(item) = CheckStateConverter.FormatInStyle(n, CType(style, AppState.SortMode))
                If digitsIndex = 0 AndAlso IsNumeric(numbers(item)) Then width = Math.Max(width, numbers(item).TrimStart("-"c).Length)
            Next
            ChangeNames(Function(item, index, name)
                            Dim number As String = numbers(item)
                            If IsNumeric(number) Then
                                number = If(number.StartsWith("-"), "-", "") & number.TrimStart("-"c).PadLeft(width, "0"c)
                            End If
                            If replaceName = CheckState.Checked Then name = newName
                            Return InsertAt(name, number, sep, pos, align)
                        End Function)
        End Sub

        ''' <summary>
        ''' frmDateTime. Puts the date of source (see SourceDate) in format fmt in front of (where 1)
        ''' or behind (where 2) the name, joined with sep (key 2097 = the blank entry); a replName
        ''' other than "" replaces the name first.
        ''' </summary>
        Public Sub Apply_DateTime_Date(ByVal source As Integer, ByVal fmt As String, ByVal where As Integer, ByVal sep As String, ByVal replName As String)
            If sep = StringTable.GetString(2097) Then sep = " "
            ChangeNames(Function(item, index, name)
                            Dim stamp As String = SourceDate(item, source).ToString(fmt)
                            If replName <> "" Then name = replName
                            Select Case where
                                Case 1 : Return InsertAt(name, stamp, sep, 0, 0)
                                Case 2 : Return InsertAt(name, stamp, sep, 0, 1)
                            End Select
                            Return name
                        End Function)
        End Sub

        ''' <summary>
        ''' frmFileExtension. command is "NewNamePartChoice = " followed by "AddOldExtension" in
        ''' quotes (keep the old extension) and "*ext" (add ext); nothing after "= " removes the
        ''' extension.
        ''' </summary>
        Public Sub ChangeRenameFields(ByVal command As String)
            Dim choice As String = command.Substring(InStr(command, "= ") + 1)
            Dim keepOld As Boolean = choice.StartsWith("""AddOldExtension""")
            Dim newExtension As String = ""
            If choice.Contains("*") Then newExtension = choice.Substring(choice.IndexOf("*"c) + 1).TrimStart("."c)
            ChangeFullNames(Function(item, index, fullName) WithoutExtension(fullName) & If(keepOld, GetFileExtension(fullName, True), "") & If(newExtension = "", "", "." & newExtension))
        End Sub

        ''' <summary>
        ''' frmULCase. command is a case code (one of CaseKeys) wrapped by frmULCase for the name, the
        ''' extension or both.
        ''' </summary>
        Public Sub AddCommand(ByVal command As String)
            For Each key As Integer In CaseKeys
                Dim caseKey As Integer = key
                Dim code As String = StringTable.GetString(caseKey)
                Dim forName As Boolean = command = "AddField(" & code & StringTable.GetString(33883) & code & StringTable.GetString(33902)
                Dim forExtension As Boolean = command = StringTable.GetString(33917) & code & StringTable.GetString(33932) & code & StringTable.GetString(8360)
                If command = "AddField(" & code & StringTable.GetString(33883) & code & StringTable.GetString(33951) & code & StringTable.GetString(33932) & code & StringTable.GetString(8360) Then
                    forName = True
                    forExtension = True
                End If
                If forName OrElse forExtension Then
                    ChangeFullNames(Function(item, index, fullName)
                                        Dim name As String = WithoutExtension(fullName)
                                        Dim extension As String = GetFileExtension(fullName, True)
                                        If forName Then name = ConvertCase(name, caseKey)
                                        If forExtension Then extension = ConvertCase(extension, caseKey)
                                        Return name & extension
                                    End Function)
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>frmPrefixSuffix. names is "prefix|suffix|".</summary>
        Public Sub ValidateTextboxes(ByVal names As String)
            Dim parts() As String = names.Split("|"c)
            ChangeNames(Function(item, index, name) parts(0) & name & parts(1))
        End Sub

        ''' <summary>
        ''' frmReplace. fromType 1 replaces every occurrence of search; 2 replaces by position: the
        ''' first firstN characters (posMode 1), the last lastN (2) or posFrom..posTo (3); 3 / 4
        ''' replace each character that is / is not in search. An empty replacement removes; the
        ''' Blank entry of the context menu (key 13271) stands for a blank.
        ''' </summary>
        Public Sub ReplaceWithinString(ByVal search As String, ByVal replacement As String, ByVal fromType As Integer, ByVal posMode As Integer, ByVal posFrom As Integer, ByVal posTo As Integer, ByVal firstN As Integer, ByVal lastN As Integer)
            replacement = replacement.Replace(StringTable.GetString(13271), " ")
            ChangeNames(Function(item, index, name)
                            Select Case fromType
                                Case 1
                                    Return name.Replace(search, replacement)
                                Case 2
                                    Select Case posMode
                                        Case 1 : Return ReplaceRange(name, 1, firstN, replacement)
                                        Case 2 : Return ReplaceRange(name, name.Length - lastN + 1, name.Length, replacement)
                                        Case 3 : Return ReplaceRange(name, posFrom, posTo, replacement)
                                    End Select
                                Case 3, 4
                                    Dim result As New System.Text.StringBuilder
                                    For Each c As Char In name
                                        If (search.IndexOf(c) >= 0) = (fromType = 3) Then result.Append(replacement) Else result.Append(c)
                                    Next
                                    Return result.ToString()
                            End Select
                            Return name
                        End Function)
        End Sub

        ''' <summary>
        ''' frmInsert. spec is "~…~" around literal text (key 13271 = a blank), "%@&amp;0%" (now),
        ''' "$D(fmt)" (file date), "$XD2(fmt)" (EXIF date taken), "$XG5(fmt)" / "$XG7(fmt)" (GPS
        ''' latitude / longitude) or a code of the EXIFname / MP3TAGname lists. posOption 1 inserts
        ''' at pos, counted from the align side; 2 / 3 before / after each character selected in lst
        ''' (the first only when chkOnlyOnce is checked); 4 / 5 at the start / end. sep joins the text
        ''' to the name.
        ''' </summary>
        Public Sub subAddChangeCommand_2(ByVal posOption As Integer, ByVal spec As String, ByVal sep As String, ByVal pos As Integer, ByVal align As Integer, ByVal lst As ListBox, ByVal chkOnlyOnce As CheckBox)
            Dim chars As New List(Of String)
            Dim onlyOnce As Boolean = chkOnlyOnce.CheckState = CheckState.Checked
            Dim isExif, isMp3 As Boolean
            Dim dateCode As String = Nothing

            spec = spec.Substring(1, spec.Length - 2)
            For Each entry As Object In lst.SelectedItems
                chars.Add(entry.ToString())
            Next
            For Each code As String In New String() {"$D(", "$XD2(", "$XG5(", "$XG7("}
                If spec.StartsWith(code) AndAlso spec.EndsWith(")") Then dateCode = code
            Next
            If dateCode Is Nothing AndAlso spec <> "%@&0%" Then
                isExif = AppState.InsertForm.cmbEXIF.Items.Cast(Of clsListWithItemData)().Any(Function(tag) tag.ItemTag = spec)
                isMp3 = Not isExif AndAlso AppState.InsertForm.cmbMP3Tag.Items.Cast(Of clsListWithItemData)().Any(Function(tag) tag.ItemTag = spec)
                If Not (isExif OrElse isMp3) Then spec = spec.Replace(StringTable.GetString(13271), " ")
            End If
            ChangeNames(Function(item, index, name)
                            Dim text As String = spec
                            If spec = "%@&0%" Then
                                text = Now.ToString(NowFormat)
                            ElseIf dateCode IsNot Nothing Then
                                text = SourceText(item, dateCode, spec.Substring(dateCode.Length, spec.Length - dateCode.Length - 1))
                            ElseIf isExif Then
                                text = ExifValue(item.Name, spec)
                            ElseIf isMp3 Then
                                text = Mp3Value(item.Name, spec)
                            End If
                            Select Case posOption
                                Case 1 : Return InsertAt(name, text, sep, pos, align)
                                Case 2, 3 : Return InsertAround(name, text, sep, chars, posOption = 3, onlyOnce)
                                Case 4 : Return InsertAt(name, text, sep, 0, 0)
                                Case 5 : Return InsertAt(name, text, sep, 0, 1)
                            End Select
                            Return name
                        End Function)
        End Sub

        ''' <summary>
        ''' frmMove. Moves the characters moveFrom..moveTo before position insertBefore (see
        ''' MoveRange), in every row in scope (fileIndex -1) or in list row fileIndex.
        ''' </summary>
        Public Sub MoveChar(ByVal moveFrom As Integer, ByVal moveTo As Integer, ByVal insertBefore As Integer, ByVal fileIndex As Integer)
            If fileIndex = -1 Then
                ChangeNames(Function(item, index, name) MoveRange(name, moveFrom, moveTo, insertBefore))
            Else
                With AppState.MainForm.lstFiles.Items(fileIndex).SubItems(3)
                    .Text = MoveRange(WithoutExtension(.Text), moveFrom, moveTo, insertBefore) & GetFileExtension(.Text, True)
                End With
                AppState.MainForm.refreshPreview()
            End If
        End Sub

        ''' <summary>
        ''' frmTrim. option is the Name of its checked option: optChrFirst cuts the first firstN
        ''' characters, optChrLast the last lastN, optChrFromTo the characters posFrom..posTo and
        ''' optDosName the characters a DOS name may not hold.
        ''' </summary>
        Public Sub f_Trim(ByVal [option] As String, ByVal firstN As Integer, ByVal lastN As Integer, ByVal posFrom As Integer, ByVal posTo As Integer)
            ChangeNames(Function(item, index, name)
                            Select Case [option]
                                Case "optChrFirst" : Return ReplaceRange(name, 1, firstN, "")
                                Case "optChrLast" : Return ReplaceRange(name, name.Length - lastN + 1, name.Length, "")
                                Case "optChrFromTo" : Return ReplaceRange(name, Math.Min(posFrom, posTo), Math.Max(posFrom, posTo), "")
                                Case "optDosName" : Return DosName(name)
                            End Select
                            Return name
                        End Function)
        End Sub

        ''' <summary>frmTrim. Shortens the names so that folder and name hold at most maxLength characters.</summary>
        Public Sub f_TrimMaxPath(ByVal maxLength As Integer)
            ChangeNames(Function(item, index, name) Strings.Left(name, Math.Max(0, maxLength - item.SubItems(1).Text.Length - GetFileExtension(item.SubItems(3).Text, True).Length)))
        End Sub

#End Region

#Region "Name structure"

        ''' <summary>
        ''' The simple elements of the language file (section LANGUAGE_SECTION_ELEMENTS, keys
        ''' prefix &amp; n from 1 to the first empty value, value = element LANGUAGE_FILE_SEPERATOR
        ''' description) as (element, prefix, n).
        ''' </summary>
        Private Function StructureElements() As List(Of Tuple(Of String, String, Integer))
            Dim elements As New List(Of Tuple(Of String, String, Integer))
            For Each prefix As String In New String() {MyConsts.FUNCTION_FILE_CONTENT, MyConsts.FUNCTION_FILE_ATTRIBUTES, MyConsts.FUNCTION_FILE_NAME, MyConsts.FUNCTION_FILE_DATE_TIME, MyConsts.FUNCTION_DATE_TIME}
                Dim n As Integer = 1
                Do
                    Dim entry As String = DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, prefix & n.ToString())
                    If entry = "" Then Exit Do
                    Dim separatorAt As Integer = InStr(entry, MyConsts.LANGUAGE_FILE_SEPERATOR)
                    If separatorAt > 1 Then elements.Add(Tuple.Create(Strings.Left(entry, separatorAt - 1), prefix, n))
                    n += 1
                Loop
            Next
            Return elements
        End Function

        ''' <summary>
        ''' The value of simple element n of a prefix: file name 1 name without extension, 2 folder
        ''' name; file date 1-6 year, month, day, hour, minute, second of the modified date, 7-12 of
        ''' the creation date; date/time 1-6 the same of now; file attributes 1 size in bytes, 2 size
        ''' in KB, 3 attribute letters RHSA; file content 1-5 ID3 artist, title, album, track, year,
        ''' 6 EXIF date taken (yyyy-MM-dd).
        ''' </summary>
        Private Function ElementValue(ByVal prefix As String, ByVal n As Integer, ByVal item As ListViewItem) As String
            Dim path As String = item.Name
            Select Case prefix
                Case MyConsts.FUNCTION_FILE_NAME
                    If n = 1 Then Return WithoutExtension(item.SubItems(3).Text)
                    If n = 2 Then Return IO.Path.GetFileName(ControlHelper.RemoveBackslash(item.SubItems(1).Text))
                Case MyConsts.FUNCTION_FILE_DATE_TIME
                    If n >= 1 AndAlso n <= 12 Then Return SourceDate(item, If(n > 6, 0, 1)).ToString(DateParts((n - 1) Mod 6))
                Case MyConsts.FUNCTION_DATE_TIME
                    If n >= 1 AndAlso n <= 6 Then Return Now.ToString(DateParts(n - 1))
                Case MyConsts.FUNCTION_FILE_ATTRIBUTES
                    If Not IO.File.Exists(path) Then Return ""
                    Select Case n
                        Case 1 : Return New IO.FileInfo(path).Length.ToString()
                        Case 2 : Return Math.Ceiling(New IO.FileInfo(path).Length / 1024).ToString()
                        Case 3
                            Dim attributes As IO.FileAttributes = IO.File.GetAttributes(path)
                            Return If((attributes And IO.FileAttributes.ReadOnly) <> 0, "R", "") & If((attributes And IO.FileAttributes.Hidden) <> 0, "H", "") &
                                If((attributes And IO.FileAttributes.System) <> 0, "S", "") & If((attributes And IO.FileAttributes.Archive) <> 0, "A", "")
                    End Select
                Case MyConsts.FUNCTION_FILE_CONTENT
                    If n >= 1 AndAlso n <= 5 Then Return Mp3Value(path, Mp3Properties(n - 1))
                    If n = 6 Then
                        Dim taken As Date
                        If ExifTaken(item, taken) Then Return taken.ToString("yyyy-MM-dd")
                    End If
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Resolves structure for a row. The paired functions "(F)…" FUNCTION_TOGGLE "F)" are:
        ''' counter (the text between is the start number, its length the width; counter = the row's
        ''' place in scope), duplicate number / duplicate name (written only for the duplicate-th
        ''' repeat of a name: the start number counted on, or the text), remove characters (each
        ''' character between is removed from the result) and replace characters (pairs "ab": a
        ''' becomes b). Simple elements are replaced by ElementValue. duplicate 0 leaves the
        ''' duplicate functions empty.
        ''' </summary>
        Private Function ResolveStructure(ByVal item As ListViewItem, ByVal nameStructure As String, ByVal counter As Integer, ByVal duplicate As Integer, ByVal elements As List(Of Tuple(Of String, String, Integer))) As String
            Dim functions() As String = {MyConsts.FUNCTION_COUNTER, MyConsts.FUNCTION_DUPLICATE_NUMBER, MyConsts.FUNCTION_DUPLICATE_NAME, MyConsts.FUNCTION_REMOVE_CHARS, MyConsts.FUNCTION_REPLACE_CHARS}
            Dim result As String = nameStructure
            Dim removeChars As String = ""
            Dim replaceChars As String = ""

            For f As Integer = 0 To functions.Length - 1
                Dim openTag As String = "(" & functions(f) & ")"
                Dim closeTag As String = MyConsts.FUNCTION_TOGGLE & functions(f) & ")"
                Dim openAt As Integer = result.IndexOf(openTag, StringComparison.OrdinalIgnoreCase)
                Do While openAt >= 0
                    Dim closeAt As Integer = result.IndexOf(closeTag, openAt + openTag.Length, StringComparison.OrdinalIgnoreCase)
                    If closeAt < 0 Then Exit Do
                    Dim inner As String = result.Substring(openAt + openTag.Length, closeAt - openAt - openTag.Length)
                    Dim value As String = ""
                    Select Case f
                        Case 0 : value = CounterText(inner, counter)
                        Case 1 : If duplicate > 0 Then value = CounterText(inner, duplicate - 1)
                        Case 2 : If duplicate > 0 Then value = inner
                        Case 3 : removeChars &= inner
                        Case 4 : replaceChars &= inner
                    End Select
                    result = result.Substring(0, openAt) & value & result.Substring(closeAt + closeTag.Length)
                    openAt = result.IndexOf(openTag, openAt + value.Length, StringComparison.OrdinalIgnoreCase)
                Loop
            Next
            For Each element As Tuple(Of String, String, Integer) In elements
                If result <> "" AndAlso InStr(1, result, element.Item1, CompareMethod.Text) > 0 Then
                    result = Replace(result, element.Item1, ElementValue(element.Item2, element.Item3, item), Compare:=CompareMethod.Text)
                End If
            Next
            For Each c As Char In removeChars
                result = result.Replace(c.ToString(), "")
            Next
            For i As Integer = 0 To replaceChars.Length - 2 Step 2
                result = result.Replace(replaceChars(i), replaceChars(i + 1))
            Next
            Return result
        End Function

        ''' <summary>The start number in text counted on by offset, zero-padded to the width of text.</summary>
        Private Function CounterText(ByVal text As String, ByVal offset As Integer) As String
            Dim start As Long
            If Not Long.TryParse(text.Trim(), start) Then start = 1
            Return (start + offset).ToString().PadLeft(text.Trim().Length, "0"c)
        End Function

        ''' <summary>
        ''' frmNameStructure. The new name (with the extension of column 3) that structure gives list
        ''' row row, as CleanStructure would write it.
        ''' </summary>
        Public Function GetFileName(ByVal row As Integer, ByVal nameStructure As String) As String
            Dim items As List(Of ListViewItem) = ScopeItems()
            Dim elements As List(Of Tuple(Of String, String, Integer)) = StructureElements()
            Dim item As ListViewItem = AppState.MainForm.lstFiles.Items(row)
            Dim counter As Integer = 0
            Dim duplicate As Integer = 0

            ' A row outside the scope counts as if it followed the scope rows above it.
            Do While counter < items.Count AndAlso items(counter).Index < row
                counter += 1
            Loop
            Dim key As String = ResolveStructure(item, nameStructure, counter, 0, elements)
            If nameStructure.IndexOf(MyConsts.FUNCTION_TOGGLE & MyConsts.FUNCTION_DUPLICATE_NUMBER & ")", StringComparison.OrdinalIgnoreCase) >= 0 OrElse
                nameStructure.IndexOf(MyConsts.FUNCTION_TOGGLE & MyConsts.FUNCTION_DUPLICATE_NAME & ")", StringComparison.OrdinalIgnoreCase) >= 0 Then
                For i As Integer = 0 To counter - 1
                    If String.Equals(ResolveStructure(items(i), nameStructure, i, 0, elements), key, StringComparison.OrdinalIgnoreCase) Then duplicate += 1
                Next
            End If
            If duplicate > 0 Then key = ResolveStructure(item, nameStructure, counter, duplicate, elements)
            Return key & GetFileExtension(item.SubItems(3).Text, True)
        End Function

        ''' <summary>frmNameStructure. Gives every row in scope the name that structure makes (see ResolveStructure).</summary>
        Public Sub CleanStructure(ByVal nameStructure As String)
            Dim elements As List(Of Tuple(Of String, String, Integer))
            Dim seen As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

            ' An empty structure (no structure in the list) changes nothing.
            If nameStructure.Trim() = "" Then Exit Sub
            elements = StructureElements()
            ChangeNames(Function(item, index, name)
                            Dim key As String = ResolveStructure(item, nameStructure, index, 0, elements)
                            Dim duplicate As Integer = 0
                            seen.TryGetValue(key, duplicate)
                            seen(key) = duplicate + 1
                            If duplicate > 0 Then Return ResolveStructure(item, nameStructure, index, duplicate, elements)
                            Return key
                        End Function)
        End Sub

#End Region

#Region "ID3 patterns"

        ''' <summary>
        ''' frmID3Data. Expands a field pattern for list row row: a name-part option string
        ''' "/S=sep /P=n /C=0|1" (frmSelNamePart) gives that part of the name; each code of the ID3
        ''' menu (language [key 6627] key 6769 &amp; n = code key 6570 caption; the code is a
        ''' clsMP3Infos property) gives that property of the file; a capitalisation mark (key 2172
        ''' code key 11145 code key 8360, the code from [key 6627] key 11108 &amp; n) is dropped and
        ''' puts the result in the case of frmULCase option n.
        ''' </summary>
        Public Function ReplaceString(ByVal row As Integer, ByVal pattern As String) As String
            Dim item As ListViewItem = AppState.MainForm.lstFiles.Items(row)
            Dim section As String = StringTable.GetString(6627)
            Dim separator As String = StringTable.GetString(6570)
            Dim result As String = pattern
            Dim caseKey As Integer = 0

            If result.StartsWith("/S=") Then
                Dim args(0) As String
                SplitArgs(result, "/", args)
                If args.Length >= 4 Then
                    Dim part As Integer
                    Integer.TryParse(Mid(args(2), 3), part)
                    result = SelNamePart(WithoutExtension(item.SubItems(3).Text), Mid(args(1), 3), part, Mid(args(3), 3).Trim() = "1")
                End If
            End If
            For n As Integer = 1 To 1000
                Dim entry As String = DialogHelper.GetText(section, StringTable.GetString(6769) & n.ToString())
                If InStr(entry, separator) > 1 Then
                    Dim code As String = Strings.Left(entry, InStr(entry, separator) - 1)
                    If result.Contains(code) Then result = result.Replace(code, Mp3Value(item.Name, code))
                End If
                entry = If(n <= CaseKeys.Length, DialogHelper.GetText(section, StringTable.GetString(11108) & n.ToString()), "")
                If InStr(entry, separator) > 1 Then
                    Dim code As String = Strings.Left(entry, InStr(entry, separator) - 1)
                    Dim mark As String = StringTable.GetString(2172) & code & StringTable.GetString(11145) & code & StringTable.GetString(8360)
                    If result.Contains(mark) Then
                        result = result.Replace(mark, "")
                        caseKey = CaseKeys(n - 1)
                    End If
                End If
            Next
            If caseKey <> 0 Then result = ConvertCase(result, caseKey)
            Return result
        End Function

#End Region

    End Module
End Namespace

Imports CydeDor
Namespace Global.App
    Friend Module CheckStateConverter
        ''' <summary>A stored or checked state as a Boolean: -1 (nothing stored) gives defaultValue, 0 False, anything else True.</summary>
        Friend Function ToBoolean(ByVal value As Integer, ByVal defaultValue As Boolean) As Boolean
            If value = -1 Then Return defaultValue
            Return value <> 0
        End Function

        ''' <summary>1 for True and 0 for False, as a number that is written to and read back from the INI.</summary>
        Friend Function ToCheckState(ByVal value As Boolean) As Integer
            Return If(value, 1, 0)
        End Function

        ''' <summary>
        ''' A number in a numbering style of frmNumber: 0 decimal, 1 Roman numerals, 2 letters A,
        ''' B, ... Z, AA, ... and 3 the same in lower case. Zero is "" in styles 1 to 3, and a
        ''' negative number gets a leading "-".
        ''' </summary>
        Friend Function FormatInStyle(ByVal value As Integer, ByVal style As AppState.SortMode) As String
            Dim n As Long = Math.Abs(CLng(value))
            Dim text As New System.Text.StringBuilder
            Select Case CInt(style)
                Case 1
                    Dim romanValues() As Integer = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}
                    Dim romanDigits() As String = {"M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I"}
                    text.Append("M"c, CInt(n \ 1000))
                    n = n Mod 1000
                    For i As Integer = 1 To romanValues.Length - 1
                        Do While n >= romanValues(i)
                            text.Append(romanDigits(i))
                            n -= romanValues(i)
                        Loop
                    Next
                Case 2, 3
                    Do While n > 0
                        n -= 1
                        text.Insert(0, ChrW(AscW("A"c) + CInt(n Mod 26)))
                        n \= 26
                    Loop
                Case Else
                    text.Append(n)
            End Select
            If value < 0 Then text.Insert(0, "-")
            If CInt(style) = 3 Then Return text.ToString.ToLower
            Return text.ToString
        End Function

        ''' <summary>
        ''' The number that text stands for in the style, as decimal text. Characters that
        ''' NumberStyleChars(style) does not allow are skipped, so partial input such as "X" or "-I"
        ''' gives a number too; "" gives "0".
        ''' </summary>
        Friend Function ParseInStyle(ByVal text As String, ByVal style As AppState.SortMode) As String
            Dim allowed As String = ""
            If style >= 0 And style <= UBound(AppState.NumberStyleChars) Then allowed = AppState.NumberStyleChars(style)
            text = If(text, "").Trim
            Dim negative As Boolean = text.StartsWith("-")
            Dim n As Long = 0
            Dim previous As Integer = 0
            For Each ch As Char In text
                If allowed <> "" AndAlso allowed.IndexOf(ch) < 0 Then Continue For
                Select Case CInt(style)
                    Case 1
                        ' A smaller digit before a larger one is subtracted, as in IV and XC.
                        Dim pos As Integer = "IVXLCDM".IndexOf(Char.ToUpper(ch))
                        If pos < 0 Then Continue For
                        Dim digit As Integer = {1, 5, 10, 50, 100, 500, 1000}(pos)
                        n += digit
                        If previous < digit Then n -= 2 * previous
                        previous = digit
                    Case 2, 3
                        If Char.ToUpper(ch) >= "A"c And Char.ToUpper(ch) <= "Z"c Then n = n * 26 + AscW(Char.ToUpper(ch)) - AscW("A"c) + 1
                    Case Else
                        If Char.IsDigit(ch) Then n = n * 10 + AscW(ch) - AscW("0"c)
                End Select
                If n > Integer.MaxValue Then n = Integer.MaxValue
            Next
            If negative Then n = -n
            Return n.ToString
        End Function
    End Module
End Namespace

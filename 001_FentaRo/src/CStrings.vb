''' <summary>
''' All members are Shared. Most call members of the text argument directly, so passing Nothing
''' throws; IsValidEmail and IsValidWebsite treat Nothing as empty.
''' </summary>
Public Class CStrings


#Region "Capitalization"
    ''' <summary>
    ''' Capitalize The First Letter.
    ''' </summary>
    Public Shared Function Capitalize([String] As String) As String
        ' An empty string throws at Substring(0, 1); a one-character string is simply uppercased.
        Return If([String].Length = 1, [String].ToUpper(), [String].Substring(0, 1).ToUpper() & [String].Substring(1))
    End Function
    ''' <summary>
    ''' Is The First Letter Is Uppercase.
    ''' </summary>
    Public Shared Function IsCapitalized([String] As String) As Boolean
        ' Compares the first character with its uppercase form, so digits and punctuation count as
        ' capitalized. An empty string throws.
        Return AscW([String].Substring(0, 1)) = AscW([String].Substring(0, 1).ToUpper())
    End Function
    ''' <summary>
    ''' Is All Letters Are Lowercase.
    ''' </summary>
    Public Shared Function IsLower([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            ' Characters without case equal their lowercase form and pass, so "123" and "" return
            ' True.
            If AscW([String].Substring(X, 1)) <> AscW([String].Substring(X, 1).ToLower()) Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Is All Letters Are Uppercase.
    ''' </summary>
    Public Shared Function IsUpper([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            If AscW([String].Substring(X, 1)) <> AscW([String].Substring(X, 1).ToUpper()) Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Swap Cases Of All Letters.
    ''' </summary>
    Public Shared Function SwapCases([String] As String) As String
        Dim sb As New System.Text.StringBuilder
        For X As Integer = 0 To [String].Length - 1
            ' Characters without case satisfy IsUpper and go through ToLower, which leaves them
            ' unchanged.
            If CStrings.IsUpper([String].Substring(X, 1)) Then sb.Append([String].Substring(X, 1).ToLower()) Else sb.Append([String].Substring(X, 1).ToUpper())
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Alternateing The Cases Of All Letters.
    ''' </summary>
    Public Shared Function AlternateCases([String] As String) As String
        If [String].Length = 1 Then Return [String]
        ' The first character is kept as is and the next takes the opposite case, e.g. "hello"
        ' becomes "hElLo". An empty string throws here.
        Dim Upper As Boolean = Not CStrings.IsUpper([String].Substring(0, 1))
        Dim sb As New System.Text.StringBuilder([String].Substring(0, 1))
        For X As Integer = 1 To [String].Length - 1
            If Upper = True Then sb.Append([String].Substring(X, 1).ToUpper()) Else sb.Append([String].Substring(X, 1).ToLower())
            Upper = Not Upper
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Is The String Has Alternateing Cases.
    ''' </summary>
    Public Shared Function IsAlternateCases([String] As String) As Boolean
        ' A single character is never treated as alternating.
        If [String].Length = 1 Then Return False
        Dim IsUpper As Boolean = Not CStrings.IsUpper([String].Substring(0, 1))
        For X As Integer = 1 To [String].Length - 1
            If IsUpper = True Then
                If Not CStrings.IsUpper([String].Substring(X, 1)) Then Return False
            Else
                If CStrings.IsUpper([String].Substring(X, 1)) Then Return False
            End If
            IsUpper = Not IsUpper
        Next
        Return True
    End Function
    ''' <summary>
    ''' Is The String Has Mixed Cases
    ''' </summary>
    Public Shared Function IsMixedCases([String] As String) As Boolean
        ' The first pass leaves status as the case of the last letter found; with no letters it
        ' stays False.
        Dim status As Boolean
        For X As Integer = 0 To [String].Length - 1
            If IsLetters([String].Substring(X, 1)) Then status = IsUpper([String].Substring(X, 1))
        Next
        If [String].Length = 1 Then Return False
        ' Every letter is compared against status, the first one too.
        For X As Integer = 0 To [String].Length - 1
            If IsUpper([String].Substring(X, 1)) <> status AndAlso IsLetters([String].Substring(X, 1)) Then Return True
        Next
        Return False
    End Function
#End Region

#Region "Chars"
    ''' <summary>
    ''' عدد الحروف في من النص
    ''' </summary>
    Public Shared Function CountTotal([String] As String, Chars As String) As Integer
        Dim Counting As Integer
        ' Tries a match at every position, ignoring case, so overlapping matches all count:
        ' "aab" with "ab" gives 1, "aaa" with "aa" gives 2.
        For X As Integer = 0 To [String].Length - 1
            If X + Chars.Length <= [String].Length AndAlso String.Compare([String].Substring(X, Chars.Length), Chars, True) = 0 Then Counting += 1
        Next
        Return Counting
    End Function
    ''' <summary>
    ''' حذف حروف العلة من النص.
    ''' </summary>
    Public Shared Function RemoveVowels([String] As String) As String
        Dim sb As New System.Text.StringBuilder()
        For X As Integer = 0 To [String].Length - 1
            ' Only a, e, i, o and u are removed, in either case; y and accented letters stay.
            If String.Compare([String].Substring(X, 1), "a", True) <> 0 AndAlso
                String.Compare([String].Substring(X, 1), "e", True) <> 0 AndAlso
                String.Compare([String].Substring(X, 1), "i", True) <> 0 AndAlso
                String.Compare([String].Substring(X, 1), "o", True) <> 0 AndAlso
                String.Compare([String].Substring(X, 1), "u", True) <> 0 Then sb.Append([String].Substring(X, 1))
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' التأكد من وجود حروف العلة في النص.
    ''' </summary>
    Public Shared Function HasVowels([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            If String.Compare([String].Substring(X, 1), "a", True) = 0 OrElse
                String.Compare([String].Substring(X, 1), "e", True) = 0 OrElse
                String.Compare([String].Substring(X, 1), "i", True) = 0 OrElse
                String.Compare([String].Substring(X, 1), "o", True) = 0 OrElse
                String.Compare([String].Substring(X, 1), "u", True) = 0 Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' التأكد من أن النص يتكون من مسافات فقط
    ''' </summary>
    Public Shared Function IsSpaces([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            ' Only code 32 counts, so tabs fail. An empty string returns True.
            If AscW([String].Substring(X, 1)) <> 32 Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' التأكد من أن النص يتكون من ارقام فقط
    ''' </summary>
    Public Shared Function IsNumeric([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            ' Accepts only ASCII 0 to 9; signs, decimal points and other digit scripts fail. An
            ' empty string returns True.
            If AscW([String].Substring(X, 1)) < 48 OrElse AscW([String].Substring(X, 1)) > 57 Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' التأكد من وجود ارقام في النص
    ''' </summary>
    Public Shared Function HasNumbers([String] As String) As Boolean
        ' Regex \d matches any Unicode decimal digit, a wider set than IsNumeric accepts.
        Return System.Text.RegularExpressions.Regex.IsMatch([String], "\d+")
    End Function
    ''' <summary>
    ''' التأكد من أن النص يتكون من حروف و ارقام
    ''' </summary>
    Public Shared Function IsAlphaNumeric([String] As String) As Boolean
        For X As Integer = 0 To [String].Length - 1
            ' Accepts only ASCII letters and digits. An empty string returns True.
            If Not CStrings.IsNumeric([String].Substring(X, 1)) AndAlso Not (AscW([String].Substring(X, 1)) >= AscW("A") AndAlso AscW([String].Substring(X, 1)) <= AscW("Z") OrElse AscW([String].Substring(X, 1)) >= AscW("a") AndAlso AscW([String].Substring(X, 1)) <= AscW("z")) Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' التأكد من أن النص يتكون من احرف فقط.
    ''' </summary>
    Public Shared Function IsLetters([String] As String) As Boolean
        ' An empty string gives False. Only ASCII letters pass; a digit anywhere fails, e.g. "a1".
        Return [String] <> "" AndAlso CStrings.IsAlphaNumeric([String]) AndAlso Not CStrings.HasNumbers([String])
    End Function
#End Region

#Region "Title String"

    ''' <summary>
    ''' Initialize Full Name To initials.
    ''' </summary>
    Public Shared Function Initials([String] As String, Capitalize As Boolean, ReturnSeparator As Boolean, Optional Separator As String = " ") As String
        Dim arr As String() = [String].Split(Separator)
        For X As Integer = 0 To arr.Length - 1
            ' Empty pieces from doubled or edge separators stay empty. "john ronald smith" gives
            ' "J. R. S." with the separator kept, "J.R.S." without.
            If arr(X) = "" Then Continue For
            If Capitalize = True Then arr(X) = arr(X).Substring(0, 1).ToUpper() & "." Else arr(X) = arr(X).Substring(0, 1) & "."
        Next
        If ReturnSeparator = True Then Return String.Join(Separator, arr) Else Return String.Join("", arr)
    End Function
    ''' <summary>
    ''' حول النص الي صفة
    ''' </summary>
    Public Shared Function Title([String] As String, Optional Separator As String = " ") As String
        Dim TitleText As String = Nothing
        ' Empty text returns Nothing; a single word is raised like every other piece.
        If [String].Length > 0 Then
            Dim arr As String() = [String].Split(Separator)
            For X As Integer = 0 To arr.Length - 1
                ' Only the first character of each piece is raised; the rest is left as is. The empty
                ' pieces of doubled or edge separators stay empty.
                If arr(X).Length <= 1 Then arr(X) = arr(X).ToUpper() Else arr(X) = arr(X).Substring(0, 1).ToUpper() + arr(X).Substring(1)
            Next
            TitleText = String.Join(Separator, arr)
        End If
        Return TitleText
    End Function
    ''' <summary>
    ''' التأكد من ان النص هو صفة.
    ''' </summary>
    Public Shared Function IsTitle(ByVal [String] As String, Optional Separator As String = " ") As Boolean
        ' Empty text returns True; a single word is checked like every other piece, and empty
        ' pieces are skipped.
        If [String].Length > 0 Then
            Dim arr As String() = [String].Split(Separator)
            For X As Integer = 0 To arr.Length - 1
                If arr(X).Length > 0 AndAlso AscW(arr(X).Substring(0, 1)) <> AscW(arr(X).Substring(0, 1).ToUpper()) Then Return False
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' التأكد من أن النص هو بريد الكتروني.
    ''' </summary>
    Public Shared Function IsEmailAddress([String] As String) As Boolean
        If [String].IndexOf("@") > -1 Then
            ' Only a dot after the at sign counts, followed by an ending of up to four characters.
            For X As Integer = [String].Length - 1 To [String].IndexOf("@") + 1 Step -1
                If [String].Substring(X, 1) = "." Then
                    If [String].Length - X <= 5 Then Return True
                End If
            Next
        End If
        Return False
    End Function
#End Region

#Region "Indexes"
    ''' <summary>
    ''' ارجاع مصفوفة تحتوى الترقيم
    ''' </summary>
    Public Shared Function IndexesOf([String] As String, [Char] As String) As Integer()
        Dim al As New ArrayList()
        For X As Integer = 0 To [String].Length - 1
            ' Compares one-character pieces, so a longer [Char] never matches.
            If [String].Substring(X, 1) = [Char] Then al.Add(X)
        Next
        ' With no match this declares arr(0 To -1), an empty array rather than Nothing.
        Dim arr(0 To al.Count - 1) As Integer
        al.CopyTo(arr)
        al.Clear()
        Return arr
    End Function
#End Region

#Region "PasswordStrength"
    ''' <summary>
    ''' Test Password Strength.
    ''' </summary>
    Public Shared Function PasswordStrength([String] As String) As Integer
        ' Base score is three points per character. An empty string scores 0.
        Dim Strength As Integer = [String].Length * 3
        Dim IsContains_Uppercases, IsContains_Lowercases As Boolean
        ' All character checks start at index 0, so the first character counts too.
        For X As Integer = 0 To [String].Length - 1
            If AscW([String].Substring(X, 1)) >= 65 AndAlso AscW([String].Substring(X, 1)) <= 90 Then IsContains_Uppercases = True
        Next
        For X As Integer = 0 To [String].Length - 1
            If AscW([String].Substring(X, 1)) >= 97 And AscW([String].Substring(X, 1)) <= 122 Then IsContains_Lowercases = True
        Next
        ' Each multiplication is rounded back to Integer. With 10 characters, both cases, a digit
        ' and a symbol: 30, 36, 50.4 to 50, then 75.
        If IsContains_Uppercases And IsContains_Lowercases Then Strength *= 1.2
        For X As Integer = 0 To [String].Length - 1
            If AscW([String].Substring(X, 1)) >= 48 And AscW([String].Substring(X, 1)) <= 57 Then
                ' The digit bonus applies only when a letter was also found.
                If IsContains_Uppercases Or IsContains_Lowercases Then Strength *= 1.4
                Exit For
            End If
        Next
        For X As Integer = 0 To [String].Length - 1
            ' Symbols are codes up to 47, 58 to 64, and 123 or above.
            If AscW([String].Substring(X, 1)) <= 47 Or AscW([String].Substring(X, 1)) >= 123 Or AscW([String].Substring(X, 1)) >= 58 And AscW([String].Substring(X, 1)) <= 64 Then
                Strength *= 1.5
                Exit For
            End If
        Next
        ' The score is capped at 100.
        If Strength > 100 Then Strength = 100
        Return Strength
    End Function
#End Region

#Region "Char"
    ''' <summary>
    ''' Returns Char From Right .
    ''' </summary>
    Public Shared Function CharRight([String] As String, Position As Integer) As Char
        ' Position 0 is the last character, so "abc" with 0 gives "c".
        Return [String].Substring(([String].Length - Position - 1), 1)
    End Function
    ''' <summary>
    ''' Returns Char From Left .
    ''' </summary>
    Public Shared Function CharMid([String] As String, Position As Integer, Start As Integer) As Char
        ' Nothing as a Char is ChrW(0).
        If Start + Position >= [String].Length Then Return Nothing Else Return [String].Substring(Start + Position, 1)
    End Function
#End Region

#Region "Separator"
    ''' <summary>
    ''' Insert Separator Between Characters.
    ''' </summary>
    Public Shared Function InsertSeparator([String] As String, Separator As String) As String
        Dim sb As New System.Text.StringBuilder()
        For X As Integer = 0 To [String].Length - 1
            sb.Append([String].Substring(X, 1) & Separator)
        Next
        ' Removes the final Separator. Empty text throws here.
        Return sb.ToString.Substring(0, sb.Length - Separator.Length)
    End Function

    ''' <summary>
    ''' Insert Separator Between Every Chars.
    ''' </summary>
    Public Shared Function InsertSeparatorEvery([String] As String, Separator As String, Count As Integer) As String
        Dim sb As New System.Text.StringBuilder()
        ' Count must be positive. The last group may be shorter: "abcdefg" with "-" and 3 gives
        ' "abc-def-g".
        For X As Integer = 0 To [String].Length - 1 Step Count
            If X + Count <= [String].Length Then sb.Append([String].Substring(X, Count) & Separator) Else sb.Append([String].Substring(X) & Separator)
        Next
        Return sb.ToString.Substring(0, sb.Length - Separator.Length)
    End Function
    ''' <summary>
    ''' Insert Separator At A Position.
    ''' </summary>
    Public Shared Function InsertSeparatorAt([String] As String, Separator As String, Position As Integer) As String
        ' Position must be from 0 to the text length.
        Return [String].Substring(0, Position) + Separator + [String].Substring(Position)
    End Function

#End Region

#Region "Substring"
    ''' <summary>
    ''' Returns Substring.
    ''' </summary>
    Public Shared Function Substring([String] As String, Start As Integer, [End] As Integer) As String
        If Start > [End] Then
            ' The XOR exchange lets the bounds come in either order: ("hello", 4, 1) returns
            ' "ell".
            Start = Start Xor [End]
            [End] = Start Xor [End]
            Start = Start Xor [End]
        End If
        ' Only End is clamped; a negative Start throws.
        If [End] > [String].Length Then [End] = [String].Length
        Return [String].Substring(Start, [End] - Start)
    End Function
#End Region

#Region "Reverse"
    ''' <summary>
    ''' Returns string Reversed.
    ''' </summary>
    Public Shared Function Reverse([String] As String) As String
        Dim sb As New System.Text.StringBuilder()
        ' Reverses UTF-16 code units, so surrogate pairs are split.
        For X As Integer = [String].Length - 1 To 0 Step -1
            sb.Append([String].Substring(X, 1))
        Next
        Return sb.ToString
    End Function

#End Region

#Region "Split"
    ''' <summary>
    ''' Returns as Array.
    ''' </summary>
    Public Shared Function Split([String] As String, Optional DontAccountQuotes As Boolean = False, Optional Separator As String = " ") As String()
        If DontAccountQuotes Then
            Return [String].Split(Separator)
        Else
            ' Pieces from an opening quote to a closing quote are rejoined with Separator: say
            ' "hello world" now gives {say, hello world, now}.
            Dim arr As String() = [String].Split(Separator)
            Dim al As New ArrayList
            For X As Integer = 0 To arr.Length - 1
                If arr(X).StartsWith("""") Then
                    Dim al_Temp As New ArrayList()
                    Dim Holder As String()
                    For Xf As Integer = X To arr.Length - 1
                        ' A leading quote goes before the closing check, so a single quoted word
                        ' loses both quotes.
                        If arr(Xf).StartsWith("""") Then arr(Xf) = arr(Xf).Substring(1)
                        ' Assigning X makes the outer For resume after the last piece taken: the
                        ' closing one, or the last piece when no quote closes.
                        X = Xf
                        If arr(Xf).EndsWith("""") Then
                            al_Temp.Add(arr(Xf).Substring(0, arr(Xf).Length - 1))
                            Exit For
                        End If
                        al_Temp.Add(arr(Xf))
                    Next
                    ReDim Holder(0 To al_Temp.Count - 1)
                    al_Temp.CopyTo(Holder)
                    If al_Temp.Count <> 0 Then al.Add(String.Join(Separator, Holder))
                    al_Temp.Clear()
                    Holder = Nothing
                Else
                    al.Add(arr(X))
                End If
            Next
            Dim RealArr(0 To al.Count - 1) As String
            al.CopyTo(RealArr)
            al.Clear()
            Return RealArr
        End If
    End Function
#End Region

#Region "Email_Website"
    ''' <summary>
    ''' Check Email Syntax.
    ''' </summary>
    Public Shared Function IsValidEmail(ByVal Value As String, Optional IsShowErrorMessage As Boolean = False) As Boolean
        ' An empty value, or Nothing, which VB compares equal to "", counts as valid.
        If Value = "" Then Return True
        Dim Valid As Boolean = System.Text.RegularExpressions.Regex.IsMatch(Value,
            "^([\w-\.]+)@((\[[0-9]{1,3}" & "\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
        ' MsgBox is modal and blocks until dismissed.
        If IsShowErrorMessage And Not Valid Then MsgBox("Format Email Salah!", MsgBoxStyle.Critical)
        Return Valid
    End Function
    ''' <summary>
    ''' Check WebSite Syntax.
    ''' </summary>
    Public Shared Function IsValidWebsite(ByVal Value As String, Optional IsShowErrorMessage As Boolean = False) As Boolean
        If Value = "" Then Return True
        Dim Valid As Boolean = System.Text.RegularExpressions.Regex.IsMatch(Value,
            "((\[[0-9]{1,3}" & "\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
        If IsShowErrorMessage And Not Valid Then MsgBox("Format Website Salah!", MsgBoxStyle.Critical)
        Return Valid
    End Function
#End Region

#Region "Capitalize"


    ''' <summary>
    ''' Capitalize the first letter in every word in a sentence.
    ''' </summary>
    Public Shared Function SetFirstLetterToCapital(Input As String) As String
        Dim NewText As String = ""
        Dim letters() As Char
        letters = Input.ToCharArray()
        ' An empty input throws here.
        letters(0) = letters(0).ToString.ToUpper
        For A As Integer = 1 To letters.Length - 1
            ' Only a character following a space is raised; tabs and line breaks do not start
            ' words.
            If letters(A) = " " AndAlso A + 1 <= letters.Length - 1 Then
                letters(A + 1) = letters(A + 1).ToString.ToUpper
            End If
        Next
        For x As Integer = 0 To letters.Length - 1
            NewText = NewText & letters(x)
        Next
        Return NewText
    End Function


#End Region

#Region "CTitleSplitter"
    ''' <summary>
    ''' Spliting String Into Lines.
    ''' </summary>
    Public Shared Function TitleSplitter(TextValue As String, WidthBound As Single, TextFont As Font, Optional CRChar As String = vbCrLf) As String
        Dim NewText As String = Nothing
        Dim Words As String() = Microsoft.VisualBasic.Split(TextValue, " "), TestString As String = Nothing, iLine As String = Nothing
        For CountArr As Integer = 0 To Words.Count - 1
            iLine = TestString
            ' On the first word TestString is Nothing, giving " word"; the IIf below picks the
            ' bare word instead.
            Dim WrittingString As String = TestString + " " + Words(CountArr)
            ' A word holding CRChar ends the current line at the break and starts the next with
            ' what follows.
            If Not WrittingString.Contains(CRChar) Then
                TestString = IIf(Not TestString Is Nothing, WrittingString, Words(CountArr))
                ' Width is measured in pixels against WidthBound. When adding the word overflows,
                ' the previous line iLine is emitted and the word starts a new one. IIf evaluates
                ' both branches, and Nothing concatenates as empty.
                If System.Windows.Forms.TextRenderer.MeasureText(TestString, TextFont).Width > WidthBound Then NewText = IIf(Not NewText Is Nothing, NewText + CRChar + iLine, iLine) : TestString = Words(CountArr)
            Else
                Dim l() As String = Microsoft.VisualBasic.Split(WrittingString, CRChar)
                TestString = l(0)
                If System.Windows.Forms.TextRenderer.MeasureText(TestString, TextFont).Width > WidthBound Then
                    NewText = IIf(Not NewText Is Nothing, NewText + CRChar + iLine, iLine) : TestString = Words(CountArr)
                Else
                    NewText = IIf(Not NewText Is Nothing, NewText + CRChar + l(0), l(0))
                    Dim iValue As String = Nothing
                    For X = 1 To l.Length - 1
                        If X <> l.Length - 1 Then iValue += l(X) & CRChar Else iValue += l(X)
                    Next
                    TestString = iValue
                End If
            End If
        Next
        ' Appends the line still being built.
        If TestString IsNot Nothing Then NewText = IIf(NewText IsNot Nothing, NewText + CRChar + TestString, TestString)
        Return NewText
    End Function
#End Region

#Region "Count Of Occurence"
    ''' <summary>
    ''' Count The Number Of Times A Specific String Appears Within A Large String.
    ''' </summary>
    Public Shared Function CountOfOccurence(SourceString As String, SearchString As String, Optional IsCaseSensitive As Boolean = False, Optional IsMatchWholeWord As Boolean = False) As Integer
        Dim Result As New Integer
        If IsCaseSensitive = False Then
            If Not IsMatchWholeWord Then
                Dim Text_1 As String = SourceString.ToLower
                Dim Text_2 As String = SearchString.ToLower
                ' Pieces minus one counts non-overlapping matches: "banana" with "ana" gives 1. An
                ' empty search string gives 0.
                Dim Arr() As String = Microsoft.VisualBasic.Split(Text_1, Text_2)
                Return Arr.Length - 1
            End If
            ' Case-insensitivity comes from lowercasing both strings.
            Result = CountWholeWord(SourceString.ToLower, SearchString.ToLower)
        Else
            If Not IsMatchWholeWord Then
                Dim Arr() As String = Microsoft.VisualBasic.Split(SourceString, SearchString)
                Return Arr.Length - 1
            End If
            Result = CountWholeWord(SourceString, SearchString)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Count The Number Of Times A Specific WholeWord Appears Within A Large String.
    ''' </summary>
    Public Shared Function CountWholeWord(SourceString As String, SearchString As String) As Integer
        ' Word boundaries are any characters that are not ASCII letters or digits. SearchString
        ' must be non-empty because Text_2(0) is read.
        Dim Result As New Integer
        Dim Text_1 As String = SourceString, Text_2 As String = SearchString
        Dim StartPos As Integer = 0
        Dim Temp As String = Nothing
        Dim RS As Boolean = True
        While StartPos <= Text_1.Length - 1
            If Not IsAlphaNumeric(Text_1(StartPos)) Then RS = True
            If RS = True Then
                While StartPos + 1 <= Text_1.Length - 1 AndAlso Not IsAlphaNumeric(Text_1(StartPos)) AndAlso Not IsAlphaNumeric(Text_1(StartPos + 1))
                    StartPos += 1
                End While
                If StartPos + 1 <= Text_1.Length - 1 OrElse IsAlphaNumeric(Text_1(StartPos)) Then
                    Temp = Nothing
                    If Not IsAlphaNumeric(Text_1(StartPos)) Then StartPos += 1
                    Temp = Text_1(StartPos)
                    ' On a first-character mismatch, RS goes False and the rest of that word is
                    ' skipped until a boundary.
                    If Temp = Text_2(0) Then
                        StartPos += 1
                        While StartPos <= Text_1.Length - 1 AndAlso IsAlphaNumeric(Text_1(StartPos))
                            Temp += Text_1(StartPos)
                            StartPos += 1
                        End While
                        ' Only whole words equal to SearchString count: "cat" in "cat, cats cat"
                        ' gives 2.
                        If Temp = Text_2 Then Result += 1
                    Else
                        RS = False
                    End If
                Else
                    Return Result
                End If
            End If
            StartPos += 1
        End While
        Return Result
    End Function
#End Region

End Class

''' <summary>
''' Shared text helpers that split delimited lines into string or numeric arrays, cut fields out of
''' a string around a separator pattern, shift dates written as day.month.year, and strip a path
''' down to its file name. The three-argument ParseLine splits by one delimiter set and then
''' re-splits every piece with the two-argument form. That form hands a single-space delimiter to
''' the private space-only splitter. The separator helpers compare a window as long as the separator
''' against it with Like, so the separator is a pattern and the characters [ ] ? * # are special in
''' it. sbCalendarAdd and sbCalendarReduce read a date through two sbExtract overloads and write it
''' back with D1.
''' </summary>
Module modStrings
	''' <summary>
	''' Public module fields, so any caller can change these formats program-wide; F1 to F3 always
	''' show one to three decimals, for example 2.5 with F2 gives "2.50".
	''' </summary>
	Public F1 As String = "0.0"
	Public F2 As String = "0.00"
	Public F3 As String = "0.000"
	''' <summary>
	''' IF0 shows only significant digits, so zero formats as an empty string, while IF1 to IF3 pad
	''' to at least one to three digits: 5 with IF3 gives "005".
	''' </summary>
	Public IF0 As String = "#"
	Public IF1 As String = "0"
	Public IF2 As String = "00"
	Public IF3 As String = "000"
	''' <summary>
	''' Must keep day, month and year in that order with dots between them, because the calendar
	''' helpers parse their input with that layout and a result can then be passed back in.
	''' </summary>
	Public D1 As String = "dd.MM.yyyy"

    ''' <summary>
    ''' Splits on every character of fstDelimiter, then splits each piece on every character of
    ''' secDelimiter and flattens the results in order, growing the array one element per item:
    ''' "a,b;c" with ";" and "," gives {"a","b","c"}.
    ''' </summary>
    Public Function ParseLine(ByVal strBuffer As String, ByVal fstDelimiter As String, ByVal secDelimiter As String) As String()
        Dim resFstSplit() As String
        Dim resFstIterator As String
        Dim resSecSplit() As String
        Dim resSecIterator As String
        Dim res() As String = Nothing

        ' The space-only splitter returns Nothing for a Nothing or empty buffer, so this branch
        ' returns Nothing there instead of an array.
        If fstDelimiter = " " Then
            'obični parse linije
            resFstSplit = ParseLine(strBuffer)
            If Not resFstSplit Is Nothing Then
                For Each resFstIterator In resFstSplit
                    resSecSplit = ParseLine(resFstIterator, secDelimiter)
                    For Each resSecIterator In resSecSplit
                        If res Is Nothing Then
                            ReDim Preserve res(-1 + 1)
                        Else
                            ReDim Preserve res(-1 + res.Length + 1)
                        End If
                        res(res.Length - 1) = resSecIterator
                    Next
                Next
                ' When no piece survives, the caller still gets a one-element array whose only
                ' entry is Nothing, not an empty array.
                If res Is Nothing Then
                    ReDim res(-1 + 1)
                End If
                Return res
            Else
                Return res
            End If
        Else
            Dim asDelimters As Char()
            Dim aSplit() As String
            asDelimters = fstDelimiter.ToCharArray
            ' String comparison with = treats Nothing and "" as equal, so both an unset and an
            ' empty buffer return a one-element array holding Nothing.
            If strBuffer = Nothing Then
                ReDim aSplit(-1 + 1)
                Return aSplit
            End If
            aSplit = strBuffer.Split(asDelimters, StringSplitOptions.RemoveEmptyEntries)
            If aSplit Is Nothing Then
                ReDim aSplit(-1 + 1)
            Else
                For Each resFstIterator In aSplit
                    resSecSplit = ParseLine(resFstIterator, secDelimiter)
                    For Each resSecIterator In resSecSplit
                        If res Is Nothing Then
                            ReDim Preserve res(-1 + 1)
                        Else
                            ReDim Preserve res(-1 + res.Length + 1)
                        End If
                        res(res.Length - 1) = resSecIterator
                    Next
                Next
                If res Is Nothing Then
                    ReDim res(-1 + 1)
                End If
                Return res
            End If
            Return aSplit
        End If
    End Function

    ''' <summary>
    ''' Each character of strDelimiter is a separator, so ",;" splits on either one, and empty
    ''' pieces are dropped: "1,,2" with "," gives {"1","2"}. A single space goes to the space-only
    ''' splitter instead, which returns Nothing rather than a one-element array for empty input.
    ''' </summary>
    Public Function ParseLine(ByVal strBuffer As String, ByVal strDelimiter As String) As String()

        If strDelimiter = " " Then
            Return ParseLine(strBuffer)
        Else
            Dim asDelimters As Char()
            asDelimters = strDelimiter.ToCharArray
            If strBuffer = Nothing Then
                Dim res(-1 + 1) As String
                Return res
            End If
            Dim aSplit() As String = strBuffer.Split(asDelimters, StringSplitOptions.RemoveEmptyEntries)
            If aSplit Is Nothing Then
                ReDim aSplit(-1 + 1)
            End If
            Return aSplit
        End If
    End Function

	''' <summary>
	''' Runs of spaces collapse because empty entries are dropped, so "a  b" gives {"a","b"}.
	''' </summary>
	Private Function ParseLine(ByVal strBuffer As String) As String()

		Dim asDelimters As Char()
		If strBuffer = Nothing Then
			Return Nothing
		End If
		asDelimters = CType(" ", Char())
		Dim aSplit() As String = strBuffer.Split(asDelimters, StringSplitOptions.RemoveEmptyEntries)
		Return aSplit
	End Function

	''' <summary>
	''' Returns Nothing for a Nothing, empty or single-space buffer and for any exception, such as a
	''' Nothing delimiter. Otherwise it returns one entry per non-empty piece, and a piece TryParse
	''' rejects stays 0: "12;x;;7" with ";" gives {12,0,7}.
	''' </summary>
	Public Function ParseLineToInt(ByVal strBuffer As String, ByVal strDelimter As String) As Int32()
		Dim strLength As Integer
		Dim aChDelimiters() As Char
		Dim aSplit() As String
		Dim strIterator As String
		Dim nIdx As Integer
		Dim aRet() As Int32
		If strBuffer Is Nothing Then
			Return Nothing
		End If
		If strBuffer = CStr(" ") Then
			Return Nothing
		End If
		strLength = strBuffer.Length
		If strLength = 0 Then
			Return Nothing
		End If
		Try
			aChDelimiters = strDelimter.ToCharArray
			aSplit = strBuffer.Split(aChDelimiters, StringSplitOptions.RemoveEmptyEntries)
			ReDim aRet(-1 + aSplit.Length)
			nIdx = -1
			For Each strIterator In aSplit
				nIdx += 1
				Integer.TryParse(strIterator, aRet(nIdx))
			Next
			Return aRet
		Catch ex As Exception
		End Try
		Return Nothing
	End Function
	''' <summary>
	''' Same contract as ParseLineToInt, but each piece is parsed as a Double and narrowed to Single
	''' when copied back into the array element, losing precision beyond Single.
	''' </summary>
	Public Function ParseLineToSingle(ByVal strBuffer As String, ByVal strDelimter As String) As Single()
		Dim strLength As Integer
		Dim aChDelimiters() As Char
		Dim aSplit() As String
		Dim strIterator As String
		Dim nIdx As Integer
		Dim aRet() As Single
		If strBuffer Is Nothing Then
			Return Nothing
		End If
		If strBuffer = CStr(" ") Then
			Return Nothing
		End If
		strLength = strBuffer.Length
		If strLength = 0 Then
			Return Nothing
		End If
		Try
			aChDelimiters = strDelimter.ToCharArray
			aSplit = strBuffer.Split(aChDelimiters, StringSplitOptions.RemoveEmptyEntries)
			ReDim aRet(-1 + aSplit.Length)
			nIdx = -1
			For Each strIterator In aSplit
				nIdx += 1
				Double.TryParse(strIterator, aRet(nIdx))
			Next
			Return aRet
		Catch ex As Exception
		End Try
		Return Nothing
	End Function
	''' <summary>
	''' Same contract as ParseLineToInt; TryParse uses the current culture, so the decimal separator
	''' it accepts depends on the machine settings.
	''' </summary>
	Public Function ParseLineToDbl(ByVal strBuffer As String, ByVal strDelimter As String) As Double()
		Dim strLength As Integer
		Dim aChDelimiters() As Char
		Dim aSplit() As String
		Dim strIterator As String
		Dim nIdx As Integer
		Dim aRet() As Double
		If strBuffer Is Nothing Then
			Return Nothing
		End If
		If strBuffer = CStr(" ") Then
			Return Nothing
		End If
		strLength = strBuffer.Length
		If strLength = 0 Then
			Return Nothing
		End If
		Try
			aChDelimiters = strDelimter.ToCharArray
			aSplit = strBuffer.Split(aChDelimiters, StringSplitOptions.RemoveEmptyEntries)
			ReDim aRet(-1 + aSplit.Length)
			nIdx = -1
			For Each strIterator In aSplit
				nIdx += 1
				Double.TryParse(strIterator, aRet(nIdx))
			Next
			Return aRet
		Catch ex As Exception
		End Try
		Return Nothing
	End Function

	''' <summary>
	''' Returns the text between the staSeparator-th and endSeparator-th matches, counting from 1. A
	''' start of 0 begins at the string's start, and too few matches run to its end. "a.b.c" with
	''' ".", 1, 2: the dot at 2 moves the start to 3, the dot at 4 sets the end and stops the loop,
	''' giving "b".
	''' </summary>
	Public Function sbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal staSeparator As Integer, ByVal endSeparator As Integer)
		Dim nStaPos As Integer = 1
		Dim nEndPos As Integer = 1
		Dim strQueryResult As String = CStr("")
		Dim nLocpos As Integer
		Dim nStrLen As Integer
		nLocpos = 1
		If endSeparator < staSeparator Then
			Return CStr("")
		End If
		nStrLen = Len(actString)
		For nLocpos = 1 To nStrLen
			' One hit can advance both counters, leaving nStaPos one character past that separator
			' and nEndPos on the separator itself; other characters move nEndPos one step.
			If Mid(actString, nLocpos, Len(chSeparator)) Like chSeparator Then
				If staSeparator > 0 Then
					staSeparator = staSeparator - 1
					nStaPos = nLocpos + 1
				End If
				If endSeparator > 0 Then
					endSeparator = endSeparator - 1
					nEndPos = nLocpos
				End If
			Else
				nEndPos = nEndPos + 1
			End If
			If endSeparator = 0 Then Exit For
		Next
		' nLocpos passes the length only when the loop ran out before the end separator; nEndPos
		' then sits on the last character, so one more is taken to keep it: "a.b" with 1, 2 gives
		' "b".
		If (nLocpos - 1) = Len(actString) Then
			strQueryResult = Mid(actString, nStaPos, nEndPos - nStaPos + 1)
		Else
			strQueryResult = Mid(actString, nStaPos, nEndPos - nStaPos)
		End If
		sbExtract = strQueryResult
	End Function
	''' <summary>
	''' Returns a count, not a flag; windows step one character, so overlapping matches all count:
	''' "a...b" with ".." gives 2.
	''' </summary>
	Public Function sbIsComplex(ByVal actString As String, ByVal chSeparator As String)
		Dim nLocpos As Integer
		Dim nSeparators As Integer = 0
		Dim nStrLen As Integer
		nLocpos = 1
		nStrLen = Len(actString)
		For nLocpos = 1 To nStrLen
			If Mid(actString, nLocpos, Len(chSeparator)) Like chSeparator Then
				nSeparators = nSeparators + 1
			End If
		Next
		sbIsComplex = nSeparators
	End Function

	Public Function sbCalendarAdd(ByVal ActiveDate As String, ByVal Days As Integer, ByVal Months As Integer, ByVal Years As Integer)
		Dim CurrentYear As Integer
		Dim strMonth As String
		Dim CurrentMonth As Integer
		Dim CurrentDay As Integer

		' Right of the second dot gives the year and left of it "dd.MM", whose right part is the
		' month and left part the day: "30.12.2020" gives 2020, 12, 30. A year or month Val reads
		' as zero or less returns the input unchanged; the day is not checked.
		CurrentYear = Val(sbExtract(ActiveDate, ".", 2, False))
		strMonth = sbExtract(ActiveDate, ".", 2, True)
		If CurrentYear > 0 Then
			CurrentMonth = Val(sbExtract(strMonth, ".", 1, False))
			If CurrentMonth > 0 Then
				CurrentDay = Val(sbExtract(strMonth, ".", True))
			Else
				Return ActiveDate
			End If
		Else
			Return ActiveDate
		End If
		' Overflowing fields carry into the next month or year and the result is zero padded:
		' "30.12.2020" plus 5 days and 1 month gives "04.02.2021".
		Return DateSerial(CurrentYear + Years, CurrentMonth + Months, CurrentDay + Days).ToString(D1)
	End Function

	''' <summary>
	''' Same parsing and early returns as sbCalendarAdd, with the offsets subtracted.
	''' </summary>
	Public Function sbCalendarReduce(ByVal ActiveDate As String, ByVal Days As Integer, ByVal Months As Integer, ByVal Years As Integer)
		Dim CurrentYear As Integer
		Dim strMonth As String
		Dim CurrentMonth As Integer
		Dim CurrentDay As Integer

		CurrentYear = Val(sbExtract(ActiveDate, ".", 2, False))
		strMonth = sbExtract(ActiveDate, ".", 2, True)
		If CurrentYear > 0 Then
			CurrentMonth = Val(sbExtract(strMonth, ".", 1, False))
			If CurrentMonth > 0 Then
				CurrentDay = Val(sbExtract(strMonth, ".", True))
			Else
				Return ActiveDate
			End If
		Else
			Return ActiveDate
		End If
		' Fields borrow from the previous month or year: "03.01.2020" less 5 days gives
		' "29.12.2019".
		Return DateSerial(CurrentYear - Years, CurrentMonth - Months, CurrentDay - Days).ToString(D1)
	End Function

	''' <summary>
	''' Makes an opening bracket with no closing bracket after it match as itself in a Like pattern,
	''' where it would otherwise make the pattern invalid.
	''' </summary>
	Public Function EscapeUnclosedBracket(ByVal KeyWord As String) As String
		Dim iOpen As Integer = KeyWord.LastIndexOf("[")
		' LastIndexOf gives -1 when there is no "]", so any "[" then counts as unclosed. Only the
		' last "[" is examined, and it becomes the list "[[]", which matches a literal bracket:
		' "a[b" becomes "a[[]b".
		If iOpen > KeyWord.LastIndexOf("]") Then KeyWord = KeyWord.Substring(0, iOpen) & "[[]" & KeyWord.Substring(iOpen + 1)
		Return KeyWord
	End Function

	''' <summary>
	''' Counts non-overlapping matches from the right; after a hit the index moves back so the next
	''' window ends just before it: "a....b" with ".." gives 2, where sbIsComplex gives 3.
	''' </summary>
	Public Function sbLevel(ByVal actString As String, ByVal chSeparator As String)
		Dim nLocpos As Integer
		Dim nSeparators As Integer = 0
		For nLocpos = Len(actString) To 1 Step -1
			If Mid(actString, nLocpos, Len(chSeparator)) Like chSeparator Then
				nSeparators = nSeparators + 1
				nLocpos = nLocpos - Len(chSeparator) + 1
			End If
		Next
		sbLevel = nSeparators
	End Function
	''' <summary>
	''' Finds the nSeparators-th match from the left and returns the text before it when leftPart is
	''' True, otherwise after it: "12.05.2021" with ".", 2 gives "12.05" or "2021". With too few
	''' matches, or a count of zero or less, the input returns unchanged.
	''' </summary>
	Public Function sbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal nSeparators As Integer, ByVal leftPart As Boolean)
		Dim nLocpos As Integer = 1
		Dim nStrLen As Integer
		nStrLen = Len(actString)
		For nLocpos = 1 To nStrLen
			If Mid(actString, nLocpos, Len(chSeparator)) Like chSeparator Then
				nSeparators = nSeparators - 1
				If nSeparators = 0 Then
					If leftPart Then
						actString = Mid(actString, 1, nLocpos - 1)
					Else
						actString = Mid(actString, nLocpos + Len(chSeparator))
					End If
					' Leaving at once matters because actString was just replaced, and further
					' scanning would test the shorter string at positions from the old one.
					Exit For
				End If
			End If
		Next
		sbExtract = actString
	End Function
	''' <summary>
	''' Splits at the last match, so "12.05" gives "12" as the left part and "05" as the right; with
	''' no match the input returns whole.
	''' </summary>
	Public Function sbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal leftPart As Boolean)
		Dim nLocpos As Integer
		For nLocpos = Len(actString) To 1 Step -1
			If Mid(actString, nLocpos, Len(chSeparator)) Like chSeparator Then
				If leftPart Then
					actString = Mid(actString, 1, nLocpos - 1)
				Else
					actString = Mid(actString, nLocpos + Len(chSeparator))
				End If
				Exit For
			End If
		Next
		sbExtract = actString
	End Function
	''' <summary>
	''' Only backslashes separate, so forward slashes stay in the result and a path ending in "\"
	''' gives "". The = Nothing test also catches "".
	''' </summary>
	Public Function FileTitle(ByVal file_name As String) As String
		Dim last_backslash As Integer
		' Return title quickly for null strings.
		If file_name = Nothing Then Return ""

		' Seek the last backslash.
		last_backslash = file_name.LastIndexOf("\")
		If last_backslash >= 0 Then
			' We found a backslash. Return the rest of the string.
			Return file_name.Substring(last_backslash + 1)
		End If
		Return file_name
	End Function
End Module

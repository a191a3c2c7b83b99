' Shared helpers that pad numbers and text to fixed widths, cut strings around separators, split
' delimited lines into arrays and shift day.month.year dates. Option Compare Text makes every =
' and Like test here case-insensitive. The two sbExtract overloads differ only in their last
' parameter, so passing a Boolean or an Integer decides which one runs; sbCalendarAdd relies on
' the Boolean one.
Option Compare Text
Public Class Strings
'TIPOVI PROMENLJIVIH
Public Shared F1 As String = "0.0" 'FORMAT: CEO DEO
''' <summary>
''' These are writable shared fields, so reassigning one changes the formatting for every caller.
''' </summary>
Public Shared F2 As String = "0.00" 'FORMAT: CEO DEO
Public Shared F3 As String = "0.000" 'FORMAT: CEO DEO
Public Shared F4 As String = "0.0000" 'FORMAT: CEO DEO
Public Shared F5 As String = "0.00000" 'FORMAT: CEO DEO
Public Shared F6 As String = "0.000000" 'FORMAT: CEO DEO
'INTEGER FORMAT
Public Shared IF0 As String = "#"
Public Shared IF1 As String = "0"
''' <summary>
''' For example, 1234.5 formatted with EF2 gives 1.23E+03.
''' </summary>
Public Shared EF1 As String = "0.0E+00" 'FORMAT: MANTISA EXP
Public Shared EF2 As String = "0.00E+00" 'FORMAT: MANTISA EXP
Public Shared EF3 As String = "0.000E+00" 'FORMAT: MANTISA EXP
Public Shared EF4 As String = "0.0000E+00" 'FORMAT: MANTISA EXP
Public Shared D1 As String = "dd.MM.yyyy"

' BOR
Public Shared DBLS As Integer = 4
Public Shared DBLL As Integer = 8

#Region "NUMBER TO STRING"
''' <summary>
''' Right-aligns the value to Length. Shorter text gets leading spaces, and longer text keeps only
''' its rightmost Length characters, so 12345 with Length 3 gives "345".
''' </summary>
Public Shared Function bvbIF(ByVal Variable As Integer, ByVal Length As Integer)
    'INTEGER FIXED
    Dim retValue As String = " "
    If Integer.TryParse(Variable, Variable) Then
    retValue = Variable.ToString()
        If retValue.Length > Length Then
            retValue = Mid$(retValue, retValue.Length - Length + 1, Length)
        Else
            For ii = 1 To Length - retValue.Length
                retValue = " " & retValue
            Next
        End If
    End If
    Return retValue
End Function
''' <summary>
''' Pads only when AddSpaces is True; over-long values are truncated either way.
''' </summary>
Public Shared Function bvbIF(ByVal Variable As Integer, ByVal Length As Integer, ByVal AddSpaces As Boolean)
    'INTEGER FIXED
    Dim retValue As String = " "
    If Integer.TryParse(Variable, Variable) Then
    retValue = Variable.ToString()
        If retValue.Length > Length Then
            retValue = Mid$(retValue, retValue.Length - Length + 1, Length)
        ElseIf AddSpaces Then
            For ii = 1 To Length - retValue.Length
                retValue = " " & retValue
            Next
        End If
    End If
    Return retValue
End Function

''' <summary>
''' When the text is longer than Length, the value is rounded, without padding, to Length minus the
''' width of the integer part minus one decimals, and never fewer than zero. For example, 3.14159
''' with Length 5 has a one-character integer part, so it rounds to 3 decimals and gives 3.142.
''' </summary>
Public Shared Function bvbFF(ByVal Variable As Single, ByVal Length As Integer)
    'FLOAT FIXED
    Dim retValue As String = " "
    Dim scale As Integer, tmp As Integer
    Dim num As Boolean = Single.TryParse(Variable, Variable)
    If num Then
        retValue = Variable.ToString()
        If retValue.Length > Length Then
            'OPERATION RESOLVING
            scale = Int(Variable)
            tmp = Len(scale.ToString())
            'ROUNDING
            Variable = Math.Round(Variable, Math.Max(0, Length - tmp - 1))
            retValue = Variable.ToString()
        Else
            For ii = 1 To Length - retValue.Length
                retValue = " " & retValue
            Next
        End If
    End If
    Return retValue
End Function
''' <summary>
''' Pads only when AddSpaces is True.
''' </summary>
Public Shared Function bvbFF(ByVal Variable As Single, ByVal Length As Integer, ByVal AddSpaces As Boolean)
    'FLOAT FIXED
    Dim retValue As String = " "
    Dim scale As Integer, tmp As Integer
    Dim num As Boolean = Single.TryParse(Variable, Variable)
    If num Then
        retValue = Variable.ToString()
        If retValue.Length > Length Then
            'OPERATION RESOLVING
            scale = Int(Variable)
            tmp = Len(scale.ToString())
            'ROUNDING
            Variable = Math.Round(Variable, Math.Max(0, Length - tmp - 1))
            retValue = Variable.ToString()
        ElseIf AddSpaces Then
            For ii = 1 To Length - retValue.Length
                retValue = " " & retValue
            Next
        End If
    End If
    Return retValue
End Function

''' <summary>
''' Pads to a total width of Length + 6 + Spaces, as long as the exponent has two digits. Length 3
''' builds "0.00E+00", so 1234.5 becomes the 8-character "1.23E+03" with 1 + Spaces leading blanks,
''' and a minus sign takes up one of those blanks.
''' </summary>
Public Shared Function bvbSF(ByVal Variable As Double, ByVal Length As Integer, ByVal Spaces As Integer)
    'SCIENTIFIC FIXED
    Dim retValue As String = " ", FStr As String = "0"
    For ii = 1 To Length
        If ii = 1 Then
            FStr = FStr + "."
        Else
            FStr = FStr + "0"
        End If
    Next
    FStr = FStr + "E+00"
    If Double.TryParse(Variable, Variable) Then
        retValue = Format(Variable, FStr)
        For ii = 1 To Length - retValue.Length + 6 + Spaces
            retValue = " " & retValue
        Next
    End If
    Return retValue
End Function

''' <summary>
''' Nothing is treated as empty, and text longer than Length is returned uncut.
''' </summary>
Public Shared Function bvbAFAddAtEnd(ByVal Variable As String, ByVal Length As Integer)
    'ALFANUMERIC FIXED ADDED
    Dim retValue As String = " "
    If Variable Is Nothing Then Variable = ""
    retValue = Variable.ToString()
    If retValue.Length > Length Then
    Else
        For ii = 1 To Length - retValue.Length
            retValue = retValue & " "
        Next
    End If
    Return retValue
End Function
''' <summary>
''' Variable must not be Nothing. For example, "ABCDEF" with Length 4 gives "CDEF".
''' </summary>
Public Shared Function bvbAF(ByVal Variable As String, ByVal Length As Integer)
    'ALFANUMERIC FIXED
    Dim retValue As String = " "
    retValue = Variable.ToString()
    If retValue.Length > Length Then
        retValue = Mid$(retValue, retValue.Length - Length + 1, Length)
    Else
        For ii = 1 To Length - retValue.Length
            retValue = " " & retValue
        Next
    End If
    Return retValue
End Function
#End Region

#Region "FORMAT TYPE"
''' <summary>
''' "A*B" splits into A and B and is joined as "//A/B/", then Mid$ drops the last slash to give
''' "//A/B". An empty Type gives "//".
''' </summary>
Public Shared Function bvbFormatType(ByVal Type As String) As String
    Dim TypeItem, Types() As String, retValue As String
    Types = ParseLine(Type, "*")
    retValue = "//"
    For Each TypeItem In Types
        retValue = retValue & TypeItem & "/"
    Next
    Return Mid$(retValue, 1, retValue.Length - 1)
End Function
#End Region

#Region "REMOVE LAST LINE"
''' <summary>
''' LastIndexOf is zero-based, so used as a Mid$ length it keeps exactly the text before the CR.
''' With no CR LF the result is empty, and a trailing CR LF drops only the empty last line.
''' </summary>
Public Shared Function RemoveLastLine(ByVal Lines As String)
    Dim retValue As String = ""
    If Lines Is Nothing Then Return retValue
    Dim sbstr As Integer = Lines.LastIndexOf(vbCrLf)
    If sbstr >= 0 Then
        retValue = Mid$(Lines, 1, sbstr)
    End If
    Return retValue
End Function
#End Region

#Region "CONVERT STRING ARRAY TO INTEGER ARRAY"
''' <summary>
''' Any item that fails the implicit String-to-Integer conversion jumps to er, so the call returns
''' Nothing rather than a partial array. An empty array also yields Nothing, because retValue is
''' never dimensioned.
''' </summary>
Public Shared Function ConvertToInteger(ByVal strArray As String()) As Integer()
    On Error GoTo er
    Dim retValue() As Integer = Nothing
    Dim it As String, indx As Integer = -1
    For Each it In strArray
        indx = indx + 1
        ReDim Preserve retValue(indx)
        retValue(indx) = strArray(indx)
    Next
    Return retValue
er:
    Return Nothing
End Function
#End Region

#Region "EXTRACT PART OF STRING"
''' <summary>
''' Returns the text between the staSeparator-th and the endSeparator-th separator matches.
''' chSeparator is used as a Like pattern, so *, ? and # act as wildcards. In "a.bb.c" with 1 and 2,
''' the first dot sets BeginChar to 3 and the second sets EndChar to 5 and exits the loop, giving
''' "bb".
''' </summary>
Public Shared Function sbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal staSeparator As Integer, ByVal endSeparator As Integer)
    Dim BeginChar As Integer = 1, EndChar As Integer = 1, retValue As String = "", GetLen As Integer
    Dim ii As Integer
    If endSeparator < staSeparator Then Return "" 'NOTHING
    For ii = 1 To Len(actString)
        If Mid(actString, ii, Len(chSeparator)) Like chSeparator Then
            If staSeparator > 0 Then staSeparator = staSeparator - 1 : BeginChar = ii + 1
            If endSeparator > 0 Then endSeparator = endSeparator - 1 : EndChar = ii
        Else
            ' Keeps EndChar in step with the scan, so an end count that is never reached slices to
            ' the end of the string.
            EndChar = EndChar + 1 'OBAVEZNO
        End If
        If endSeparator = 0 Then Exit For
    Next
    ' After a full scan ii is one past the length, so one more character is taken. For example,
    ' "a.bb" with 1 and 2 finds only one dot and returns "bb".
    If ii - 1 = Len(actString) Then GetLen = EndChar - BeginChar + 1 Else GetLen = EndChar - BeginChar
    retValue = Mid(actString, BeginChar, GetLen)
    Return retValue
End Function
''' <summary>
''' Matches may overlap, so "...." with ".." counts 3.
''' </summary>
Public Shared Function sbIsComplex(ByVal actString As String, ByVal chSeparator As String)
    Dim retValue As Integer = 0
    For ii = 1 To Len(actString)
        If Mid(actString, ii, Len(chSeparator)) Like chSeparator Then retValue = retValue + 1
    Next
    Return retValue
End Function
''' <summary>
''' Parses the date through sbExtract and bvbExtract. For "05.03.2020", dd receives 2020, mm
''' receives 3 and yy receives 5, and DateSerial takes year, month and day in that order, so adding
''' one month gives "5.4.2020" with no leading zeros. DateSerial carries overflow, so month 13 rolls
''' into the next year.
''' </summary>
Public Shared Function sbCalendarAdd(ByVal ActiveDate As String, ByVal Days As Integer, ByVal Months As Integer, ByVal Years As Integer)
    Dim dd As Integer = Val(sbExtract(ActiveDate, ".", 2, False))
    Dim mm, yy As Integer
    Dim rest As String = sbExtract(ActiveDate, ".", 2, True)
    ' If Val reads the year or month part as zero, as with non-numeric text, the input is returned
    ' unchanged.
    If dd > 0 Then
        mm = Val(sbExtract(rest, ".", 1, False))
        If mm > 0 Then
            yy = Val(bvbExtract(rest, ".", True))
        Else
            Return ActiveDate
        End If
    Else
        Return ActiveDate
    End If
    Dim newDate As Date = DateSerial(dd + Years, mm + Months, yy + Days)
    Dim retValue As String = newDate.Day.ToString() & "." & newDate.Month.ToString() & "." & newDate.Year.ToString()
    Return retValue
End Function
''' <summary>
''' After a match, ii jumps back so the next window ends before that match. As a result "...." with
''' ".." counts 2, not 3.
''' </summary>
Public Shared Function sbLevel(ByVal actString As String, ByVal chSeparator As String)
    Dim retValue As Integer, Delta As Integer = -1
    For ii = Len(actString) To 1 Step Delta
        If Mid(actString, ii, Len(chSeparator)) Like chSeparator Then retValue = retValue + 1 : ii = ii - Len(chSeparator) + 1
    Next
    Return retValue
End Function
''' <summary>
''' Uses = rather than Like, so wildcard characters are matched literally. With fewer than
''' nSeparators matches, or a count of zero or less, the input is returned whole. For example,
''' "05.03.2020" with 2 gives "05.03" or "2020".
''' </summary>
Public Shared Function sbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal nSeparators As Integer, ByVal leftPart As Boolean)
    Dim retValue As String
    For ii = 1 To Len(actString)
        retValue = Mid(actString, ii, Len(chSeparator))
        If Mid(actString, ii, Len(chSeparator)) = chSeparator Then
            nSeparators = nSeparators - 1
            If nSeparators = 0 Then
                If leftPart Then actString = Mid(actString, 1, ii - 1) Else actString = Mid(actString, ii + Len(chSeparator))
                Return actString
            End If
        End If
    Next
    Return actString
End Function
#End Region

#Region "DIVIDE STRING"
''' <summary>
''' "a.b.c" with "." gives "a.b" and "c". Without a match, the second element is an empty string.
''' </summary>
Public Shared Function bvbDivide(ByVal actString As String, ByVal chSeparator As String) As String()
    If actString Is Nothing Then Return Nothing
    Dim retValue(1) As String
    Dim sbstr As Integer = actString.LastIndexOf(chSeparator)
    If sbstr < 0 Then
        retValue(0) = actString
        retValue(1) = ""
    Else
        retValue(0) = Mid$(actString, 1, sbstr)
        retValue(1) = Mid$(actString, sbstr + Len(chSeparator) + 1)
    End If
    Return retValue
End Function
#End Region

#Region "IZDVAJANJE DELA STRING"
''' <summary>
''' Without a match, the whole string is returned whichever side is asked for.
''' </summary>
Public Shared Function bvbExtract(ByVal actString As String, ByVal chSeparator As String, ByVal leftPart As Boolean)
    If actString Is Nothing Then Return Nothing
    Dim sbstr As Integer = actString.LastIndexOf(chSeparator)
    If sbstr < 0 Then
        Return actString
    Else
        If leftPart Then actString = Mid$(actString, 1, sbstr) Else actString = Mid$(actString, sbstr + Len(chSeparator) + 1)
        Return actString
    End If
End Function
#End Region

#Region "FILE TITLE"
''' <summary>
''' Comparing with Nothing is also true for "", so both return an empty string. Only backslashes
''' count as separators.
''' </summary>
Public Shared Function FileTitle(ByVal file_name As String) As String
    If file_name = Nothing Then Return ""
    Dim sbstr As Integer = file_name.LastIndexOf("\")
    If sbstr >= 0 Then
        Return file_name.Substring(sbstr + 1)
    Else
        Return file_name
    End If
End Function
#End Region

#Region "PARSE LINE  WITH DELIMITER"
''' <summary>
''' Each character of strDelimiter splits the text on its own, and adjacent delimiters leave empty
''' entries. An empty buffer yields a single element holding Nothing.
''' </summary>
Public Shared Function ParseLine(ByVal strBuffer As String, ByVal strDelimiter As String) As String()
    If strDelimiter = " " Then Return ParseLine(strBuffer)
    Dim wordDelimiter() As Char = strDelimiter.ToCharArray
    If strBuffer = Nothing Then
        Dim retWords1(0) As String
        Return retWords1
    End If
    Dim retWords() As String = strBuffer.Split(wordDelimiter)
    If retWords Is Nothing Then
        ReDim retWords(0)
    End If
    Return retWords
End Function
#End Region

#Region "PARSE LINE TO WORDS WITH SPACES"
''' <summary>
''' Drops empty entries, so runs of spaces collapse. With no words, the single Nothing element
''' remains, and getNumWords counts that as zero.
''' </summary>
Private Shared Function ParseLine(ByVal strBuffer As String) As String()
    Dim wordDelimiter() As Char = " ".ToCharArray
    Dim words() As String = strBuffer.Split(wordDelimiter)
    Dim retWords(0) As String
    Dim sWord As String = ""
    Dim numWords As Integer = -1
    For Each sWord In words
        If sWord <> " " And sWord <> "" Then
            numWords = numWords + 1
            ReDim Preserve retWords(numWords)
            retWords(numWords) = sWord
        End If
    Next
    Return retWords
End Function
#End Region

#Region "PARSE LINE TO INT ARRAY"
''' <summary>
''' Gives one slot per piece. A piece that fails Int32.TryParse stays 0, so "1,x,3" gives 1, 0, 3.
''' Any exception, such as one from a Nothing delimiter, returns Nothing.
''' </summary>
Public Shared Function ParseLineToInt(ByVal strBuffer As String, ByVal strDelimter As String) As Integer()
    If strBuffer Is Nothing Then Return Nothing

    If strBuffer = " " Then Return Nothing

    Dim len As Integer = strBuffer.Length
    If len = 0 Then Return Nothing

    Try
        Dim wordDelimiter() As Char = strDelimter.ToCharArray
        Dim words() As String = strBuffer.Split(wordDelimiter)

        Dim retValue(words.Length - 1) As Integer
        Dim indx As Integer = -1

        For Each s As String In words
            indx += 1
            Int32.TryParse(s, retValue(indx))
        Next

        Return retValue
    Catch ex As Exception
        Return Nothing
    End Try
End Function
#End Region

#Region "PARSE LINE TO DOUBLE ARRAY"
''' <summary>
''' Double.TryParse reads the current culture's decimal separator, so the delimiter must differ from
''' it.
''' </summary>
Public Shared Function ParseLineToDbl(ByVal strBuffer As String, ByVal strDelimter As String) As Double()
    If strBuffer Is Nothing Then Return Nothing

    If strBuffer = " " Then Return Nothing

    Dim len As Integer = strBuffer.Length
    If len = 0 Then Return Nothing

    Try
        Dim wordDelimiter() As Char = strDelimter.ToCharArray
        Dim words() As String = strBuffer.Split(wordDelimiter)

        Dim retValue(words.Length - 1) As Double
        Dim indx As Integer = -1

        For Each s As String In words
            indx += 1
            Double.TryParse(s, retValue(indx))
        Next

        Return retValue
    Catch ex As Exception
        Return Nothing
    End Try
End Function
#End Region

#Region "GET NUM OF WORDS"
''' <summary>
''' In Visual Basic, Nothing equals "", so counting stops at the first Nothing or empty entry. For
''' example, {"a", "", "b"} gives 1.
''' </summary>
Public Shared Function getNumWords(ByVal Words As String()) As Integer
    Dim retValue As Integer = 0, Word As String
    For Each Word In Words
        If Word = "" Then Return retValue
        retValue = retValue + 1
    Next
    Return retValue
End Function
#End Region

#Region "CONTAIN STRING IN STRING ARRAY"
''' <summary>
''' Near the end of the string Mid returns shorter text, which cannot match.
''' </summary>
Public Shared Function sbContain(ByVal actString As String, ByVal chContain As String) As Boolean
    For ii = Len(actString) To 1 Step -1
        If Mid(actString, ii, Len(chContain)) = chContain Then Return True
    Next
    Return False
End Function
#End Region

End Class

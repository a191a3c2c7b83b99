' Produces license key lists and a set of string transforms used around them. CreateLicenses
' builds 200 random twelve-digit keys grouped with hyphens by bvbDivideString, and RewriteLicenses
' reads keys line by line from a text file. Both fill a clsLicense collection and serialize it
' with XmlSerializer to the same XML file, replacing that file each time. bvbCodec and bvbDeCodec
' map characters to and from hexadecimal indexes into the shared Code table, which DecCode refills
' at the start of every call. bvbCondString and bvbUnRandomize pick characters back out at a fixed
' stride. Option Strict Off lets functions with no declared return type return Object, and lets
' bvbDeCodec store an Int32 in a String.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Security.Cryptography

Module modAuthorization

    ''' <summary>
    ''' Substitution table shared by bvbCodec and bvbDeCodec. DecCode fills slots 11 to 81 with one
    ''' character each; slots 0 to 10 stay unset, and bvbCodec starts its search at slot 10.
    ''' </summary>
    Private Code(81) As String
    '*****************************************************************************************
    '* modAuthorization.ReWriteLicenses
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Public Sub RewriteLicenses()
        Dim strFile As String
        Dim fs As FileStream
        Dim s As String
        Dim KeyList As clsLicense = New clsLicense

        strFile = "C:\licenses.xml"
        ' FileMode.Create truncates any existing file, so the XML written here replaces the whole
        ' key list rather than adding to it.
        fs = New FileStream(strFile, FileMode.Create, FileAccess.Write)

        Dim x As XmlSerializer = New XmlSerializer(GetType(clsLicense))

        s = "C:\Users\Korisnik\Desktop\Projekti\RALLETIASOL\RALLETIA\Output\kodovi.txt"
        Dim sr As StreamReader = New StreamReader(s)
        Try
            ' Starts as a non-Nothing value so the loop body runs at least once; ReadLine returns
            ' Nothing at end of file, which ends the loop.
            Dim strText As String = "Read new line"
            Do While Not strText Is Nothing
                strText = sr.ReadLine
                Dim Lic As strLicense = New strLicense
                Lic.RegKey = strText
                KeyList.Add(Lic)
            Loop
            ' serijalizacija konfig strukture
            x.Serialize(fs, KeyList)
            fs.Close()
            sr.Close()
        Finally
            ' Disposing the reader in Finally closes the text file even when serialization throws.
            If Not sr Is Nothing Then
                CType(sr, IDisposable).Dispose()
            End If
        End Try
    End Sub


    '*****************************************************************************************
    '* modAuthorization.CreateLicenses
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Public Sub CreateLicenses()
        Dim strFile As String
        Dim strKey As String
        Dim fs As FileStream
        Dim i As Int32
        Dim X1 As Int32
        Dim iLen As Int32
        Dim KeyList As clsLicense = New clsLicense
        Dim Lic As strLicense

        strFile = "C:\licenses.xml"
        fs = New FileStream(strFile, FileMode.Create, FileAccess.Write)

        Dim x As XmlSerializer = New XmlSerializer(GetType(clsLicense))

        ' Cryptographic random source, handed to RandomDigit for every digit of every key.
        Dim rng As RNGCryptoServiceProvider = New RNGCryptoServiceProvider

        iLen = 12
        strKey = ""


        ' Each pass builds one key of iLen digits, each from 1 to 9, and groups it in fours, so
        ' 123456789123 becomes 1234-5678-9123. All 200 keys are collected before a single
        ' Serialize call writes them.
        For i = 1 To 200
            Lic = New strLicense
            strKey = ""
            For X1 = 1 To iLen
                Dim iTemp As Int32
                iTemp = RandomDigit(rng)
                strKey = strKey & iTemp.ToString()
            Next
            Lic.RegKey = bvbDivideString(strKey, 4)
            KeyList.Add(Lic)
        Next
        ' serijalizacija konfig strukture
        x.Serialize(fs, KeyList)
        fs.Close()

    End Sub

    ''' <summary>
    ''' Returns a digit from 1 to 9. A byte of 252 or more is drawn again because 252 is 28 times 9,
    ''' so the values 0 to 251 split evenly over the nine remainders. For example, byte 200 gives
    ''' 200 Mod 9 = 2, which is returned as 3, and zero is never produced.
    ''' </summary>
    Private Function RandomDigit(ByVal rng As RNGCryptoServiceProvider) As Int32
        Dim b(0) As Byte
        Do
            rng.GetBytes(b)
        Loop While b(0) >= 252
        Return b(0) Mod 9 + 1
    End Function
    ' **************************************************************
    ' * modAuthorization.bvbCodec
    ' * =================================================================
    ' * Comments: This function calls other specialized function to
    ' *   convert string to crypted string 
    ' * ************************************************************
    Public Function bvbCodec(ByVal Word As String)

        ' Runtime errors do not reach the caller; execution continues with the following
        ' statement.
        On Error Resume Next

        Dim i_, j_ As Int32
        Dim sHex As String

        ' The table is refilled on every call, so no caller has to set Code up first.
        DecCode()

        bvbCodec = ""
        For i_ = 1 To Len(Word)

            j_ = 0
            ' Linear search from Code(10) to Code(81). VB's And evaluates both sides, and the loop
            ' stops at j_ = 71 at the latest, so a character missing from the table ends on the
            ' same index as m (81, hex 51).
            Do While Not (Mid(Word, i_, 1) = Code(j_ + 10)) And j_ <= 70
                j_ = j_ + 1
            Loop

            ' Writes the table index in hexadecimal. For example, 6 is in Code(17), so j_ = 7 and
            ' Hex(17) gives 11; indexes 16 to 81 each give exactly two digits.
            sHex = Hex(j_ + 10)

            bvbCodec = bvbCodec & sHex

        Next i_

    End Function

    '*****************************************************************************************
    '* modAuthorization.bvbDeCodec
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Public Function bvbDeCodec(ByVal Word As String)
        On Error Resume Next

        Dim i_, j_ As Int32
        Dim sHex As String

        DecCode()

        bvbDeCodec = ""
        ' Reads the input two characters at a time, matching the two-digit groups written by
        ' bvbCodec. For 11, Convert.ToInt32 with base 16 gives 17, and Code(17) yields 6.
        For i_ = 1 To Len(Word) Step 2
            j_ = 0
            sHex = Mid(Word, i_, 2)
            ' The Int32 result is stored back into the String sHex and converted again when it is
            ' used as an index, which Option Strict Off allows.
            sHex = Convert.ToInt32(sHex, 16)
            bvbDeCodec = bvbDeCodec & Code(sHex)
        Next i_
    End Function
    '*****************************************************************************************
    '* modAuthorization.bvbDivideString
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Public Function bvbDivideString(ByVal Word As String, ByVal iHyp As Int32)
        On Error Resume Next
        Dim i As Int32
        Dim iLen As Int32

        iLen = Len(Word)
        bvbDivideString = ""
        ' While more than iHyp characters remain, appends a whole group plus a hyphen; the last
        ' part is appended without one, so no hyphen ends the result. For example, 123456789012
        ' with 4 gives 1234-5678-9012, and an empty Word gives an empty string.
        For i = 1 To iLen Step iHyp
            If Len(Mid(Word, i)) > iHyp Then
                bvbDivideString = bvbDivideString & Mid(Word, i, iHyp) & "-"
            ElseIf Len(Mid(Word, i)) <= iHyp Then
                bvbDivideString = bvbDivideString & Mid(Word, i)
            End If
        Next
    End Function

    '*****************************************************************************************
    '* modAuthorization.bvbCondString
    '* =========================================================================
    '* Oduzima crtice, sa zad obicno bude razmak, ili nesto drugo sto je odredjeno
    '* konstantom
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Public Function bvbCondString(ByVal Word As String, ByVal iHyp As Int32)
        On Error Resume Next

        Dim i As Int32
        Dim iLen As Int32

        iLen = Len(Word)
        bvbCondString = ""
        ' The extra increment plus the Step moves each pass iHyp + 1 characters, skipping the
        ' separator after each group. With 1234-5678-9012 and 4, it takes 1234 at position 1, 5678
        ' at 6 and 9012 at 11, giving 123456789012, the reverse of bvbDivideString.
        For i = 1 To iLen Step iHyp
            bvbCondString = bvbCondString & Mid(Word, i, iHyp)
            i = i + 1
        Next
        ' Appends whatever lies past the final loop position when it is shorter than one group;
        ' after the example above, this part is empty.
        If Len(Mid(Word, i)) < iHyp Then
            bvbCondString = bvbCondString & Mid(Word, i)
        End If
    End Function

    ''' <summary>
    ''' Keeps the first character and every iRnd-th one after it, then appends any tail shorter than
    ''' iRnd past the loop's end. For example, a1b2c3 with 2 gives abc.
    ''' </summary>
    Public Function bvbUnRandomize(ByVal Word As String, ByVal iRnd As Int32)
        On Error Resume Next
        Dim i As Int32
        Dim iLen As Int32

        iLen = Len(Word)
        bvbUnRandomize = ""
        For i = 1 To iLen Step iRnd
            bvbUnRandomize = bvbUnRandomize & Mid(Word, i, 1)
        Next
        If Len(Mid(Word, i)) < iRnd Then
            bvbUnRandomize = bvbUnRandomize & Mid(Word, i)
        End If
    End Function
    '*****************************************************************************************
    '* modAuthorization.DecCode
    '* =========================================================================
    '* Param.:   -
    '* Returns:  -
    '*****************************************************************************************
    Private Sub DecCode()
        ' Only slots 11 to 81 are assigned, and no character repeats, so bvbCodec's search matches
        ' at most one slot for each character.
        On Error Resume Next
        Code(11) = "Đ"
        Code(12) = "V"
        Code(13) = "A"
        Code(14) = "S"
        Code(15) = "D"
        Code(16) = "F"
        Code(17) = "6"
        Code(18) = "H"
        Code(19) = "Š"
        Code(20) = "J"
        Code(21) = "K"
        Code(22) = "9"
        Code(23) = "L"
        Code(24) = "5"
        Code(25) = "Č"
        Code(26) = "4"
        Code(27) = "Ž"
        Code(28) = "1"
        Code(29) = "Y"
        Code(30) = "X"
        Code(31) = "C"
        Code(32) = "B"
        Code(33) = "N"
        Code(34) = "M"
        Code(35) = "q"
        Code(36) = "3"
        Code(37) = "w"
        Code(38) = "e"
        Code(39) = "d"
        Code(40) = "r"
        Code(41) = "Ć"
        Code(42) = "t"
        Code(43) = "G"
        Code(44) = "z"
        Code(45) = "u"
        Code(46) = "i"
        Code(47) = "o"
        Code(48) = "p"
        Code(49) = "š"
        Code(50) = "đ"
        Code(51) = "T"
        Code(52) = "a"
        Code(53) = "s"
        Code(54) = "f"
        Code(55) = "g"
        Code(56) = "h"
        Code(57) = "j"
        Code(58) = "k"
        Code(59) = "0"
        Code(60) = "l"
        Code(61) = "č"
        Code(62) = "7"
        Code(63) = "ć"
        Code(64) = "ž"
        Code(65) = "I"
        Code(66) = "y"
        Code(67) = "x"
        Code(68) = "v"
        Code(69) = "8"
        Code(70) = "b"
        Code(71) = "n"
        Code(72) = "Q"
        Code(73) = "W"
        Code(74) = "E"
        Code(75) = "R"
        Code(76) = "Z"
        Code(77) = "U"
        Code(78) = "O"
        Code(79) = "P"
        Code(80) = "2"
        Code(81) = "m"
        'ENCODING
        '11 Đ
        '12 V
        '13 A
        '14 S
        '15 D
        '16 F
        '17 6
        '18 H
        '19 Š
        '20 J
        '21 K
        '22 9
        '23 L
        '24 5
        '25 Č
        '26 4
        '27 Ž
        '28 1
        '29 Y
        '30 X
        '31 C
        '32 B
        '33 N
        '34 M
        '35 q
        '36 3
        '37 w
        '38 e
        '39 d
        '40 r
        '41 Ć
        '42 t
        '43 G
        '44 z
        '45 u
        '46 i
        '47 o
        '48 p
        '49 š
        '50 đ
        '51 T
        '52 a
        '53 s
        '54 f
        '55 g
        '56 h
        '57 j
        '58 k
        '59 0
        '60 l
        '61 č
        '62 7
        '63 ć
        '64 ž
        '65 I
        '66 y
        '67 x
        '68 v
        '69 8
        '70 b
        '71 n
        '72 Q
        '73 W
        '74 E
        '75 R
        '76 Z
        '77 U
        '78 O
        '79 P
        '80 2
        '81 m
    End Sub


End Module
''' <summary>
''' Typed collection of strLicense items. XmlSerializer relies on its Add method and Int32 indexer
''' to write and read the items of a CollectionBase.
''' </summary>
<Serializable()> _
Public Class clsLicense
    Inherits CollectionBase

    Public Overridable Function Add(ByVal value As strLicense) As Int32
        List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Int32) As strLicense
        Get
            ' CType casts the untyped item from the underlying list, so an item of any other type
            ' raises InvalidCastException here.
            Return CType(List.Item(index), strLicense)
        End Get
        Set(ByVal Value As strLicense)
            List.Item(index) = Value
        End Set
    End Property
End Class

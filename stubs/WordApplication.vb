' Stand-in for Microsoft Word (Word.Application), which the reports reach with
' CreateObject("Word.Application") and drive late bound. It holds only the members the program
' calls: Visible, Documents.Add(template) and Run(macro, args...), and it carries out the four
' macros that the real Word templates hold (FormDocument, FillData, DelParagraphs,
' FinalizeReplacement) over the plain-text templates in Predlosci: a "???" marker is a slot, a line
' holding the DelParagraphs tag is deleted. FinalizeReplacement writes the finished document as
' UTF-8 text to <temp>/Word/<first template>.txt (overwritten each time) and prints its path;
' with no document open (an empty register) the closing macros write nothing.
<ProgId("Word.Application")>
Public Class WordApplication

    Public Property Visible As Boolean

    ' The document: its text, the cursor the next marker is searched from, and its first template.
    Private doc As New Text.StringBuilder
    Private cursor As Integer
    Private docName As String

    Public ReadOnly Property Documents As WordDocuments
        Get
            Return New WordDocuments(Me)
        End Get
    End Property

    Friend Sub NewDocument(ByVal template As String)
        doc.Clear()
        docName = Nothing
        AppendTemplate(template, False)
    End Sub

    Private Sub AppendTemplate(ByVal template As String, ByVal newPage As Boolean)
        template = template.Replace("\", IO.Path.DirectorySeparatorChar)
        If docName Is Nothing Then docName = IO.Path.GetFileNameWithoutExtension(template)
        If newPage AndAlso doc.Length > 0 Then doc.Append(vbFormFeed & vbLf)
        cursor = doc.Length
        doc.Append(IO.File.ReadAllText(template, Text.Encoding.UTF8))
    End Sub

    Public Function Run(ByVal macro As String, ByVal ParamArray args() As Object) As Object
        Select Case macro
            Case "FormDocument"
                AppendTemplate(CStr(args(0)) & CStr(args(1)), CBool(args(2)))
            Case "FillData"
                Dim value As String = If(args(1) Is Nothing, "", CStr(args(1)))
                If CStr(args(0)) = "" Then
                    value = vbLf & value
                Else
                    Dim at As Integer = doc.ToString().IndexOf(CStr(args(0)), cursor, StringComparison.Ordinal)
                    If at < 0 Then Return Nothing
                    doc.Remove(at, CStr(args(0)).Length)
                    cursor = at
                End If
                doc.Insert(cursor, value)
                cursor += value.Length
            Case "DelParagraphs"
                Dim lines As New List(Of String)(doc.ToString().Split(CChar(vbLf)))
                lines.RemoveAll(Function(l) l.Contains(CStr(args(0))))
                doc = New Text.StringBuilder(String.Join(vbLf, lines))
                cursor = Math.Min(cursor, doc.Length)
            Case "FinalizeReplacement"
                If docName Is Nothing Then Return Nothing
                doc.Replace("???", "")
                Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "Word")
                IO.Directory.CreateDirectory(folder)
                Dim file As String = IO.Path.Combine(folder, docName & ".txt")
                IO.File.WriteAllText(file, doc.ToString(), New Text.UTF8Encoding(False))
                Console.WriteLine(file)
        End Select
        Return Nothing
    End Function

End Class

Public Class WordDocuments

    Private ReadOnly app As WordApplication

    Friend Sub New(ByVal app As WordApplication)
        Me.app = app
    End Sub

    Public Function Add(ByVal Template As String) As Object
        app.NewDocument(Template)
        Return Nothing
    End Function

End Class

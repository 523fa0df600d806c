' Stand-in for the Word application that the program reaches through CreateObject("Word.Application"),
' which can't be had here. It works on plain text documents: a document has only its main text story,
' paragraphs are kept as Word keeps them (a carriage return each) and written back as lines. Find and
' Replace All honour MatchCase and MatchWholeWord, with "^p" and "^t" for a paragraph break and a tab;
' the other find, font and highlight settings are kept but change nothing in plain text.
Namespace Global.Word
    Public Class Application
        Friend FileOpenDirectory As String = ""

        Public Property Visible As Boolean
        ''' <summary>
        ''' This is a fixed value here, whereas Word reports the version that is actually installed.
        ''' </summary>
        Public ReadOnly Property Version As String = "16.0"
        Public ReadOnly Property Documents As New Documents(Me)
        Public ReadOnly Property Options As New Options

        ''' <summary>The last document opened; Word fails when no document is open.</summary>
        Public ReadOnly Property ActiveDocument As Document
            Get
                If Documents.Count = 0 Then Throw New Runtime.InteropServices.COMException("This command is not available because no document is open.")
                Return Documents(Documents.Count - 1)
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                ' Each read returns a new Selection over the whole main story, with a fresh Find,
                ' so Find settings made through one read are lost on the next; Word keeps those
                ' settings and covers only what is selected.
                Return New Selection With {.Range = ActiveDocument.StoryRanges(1)}
            End Get
        End Property

        Public Sub ChangeFileOpenDirectory(ByVal Path As String)
            FileOpenDirectory = Path
        End Sub

        ''' <summary>
        ''' This does nothing here, whereas Word brings its window to the front.
        ''' </summary>
        Public Sub Activate()
        End Sub

        ''' <summary>Closes the documents without saving; the object stays usable.</summary>
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
            ' SaveChanges is ignored, so nothing is saved even where Word, given wdSaveChanges,
            ' would save.
            Documents.Clear()
        End Sub
    End Class

    Public Class Documents
        Inherits Collections.Generic.List(Of Document)

        Private ReadOnly _application As Application

        Friend Sub New(ByVal application As Application)
            _application = application
        End Sub

        ''' <summary>Reads the file as text; a missing file throws.</summary>
        Public Function Open(ByVal FileName As String, Optional ByVal ConfirmConversions As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal AddToRecentFiles As Object = Nothing,
                             Optional ByVal PasswordDocument As Object = Nothing, Optional ByVal PasswordTemplate As Object = Nothing, Optional ByVal Revert As Object = Nothing,
                             Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing, Optional ByVal Format As Object = Nothing,
                             Optional ByVal Encoding As Object = Nothing, Optional ByVal OpenAndRepair As Object = Nothing) As Document
            ' Every optional argument is ignored here, ReadOnly, the passwords and Format
            ' included, although Word honours them.
            Dim doc As New Document(_application, FileName)
            Add(doc)
            Return doc
        End Function

        Public Function OpenNoRepairDialog(ByVal FileName As String, Optional ByVal ConfirmConversions As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal AddToRecentFiles As Object = Nothing,
                                           Optional ByVal PasswordDocument As Object = Nothing, Optional ByVal PasswordTemplate As Object = Nothing, Optional ByVal Revert As Object = Nothing,
                                           Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing, Optional ByVal Format As Object = Nothing,
                                           Optional ByVal Encoding As Object = Nothing, Optional ByVal OpenAndRepair As Object = Nothing) As Document
            Return Open(FileName)
        End Function
    End Class

    Public Class Document
        Private ReadOnly _application As Application
        Private _fullName As String
        Friend Text As String

        Public Property ShowGrammaticalErrors As Boolean
        Public Property ShowSpellingErrors As Boolean

        Friend Sub New(ByVal application As Application, ByVal fileName As String)
            _application = application
            _fullName = fileName
            Text = IO.File.ReadAllText(fileName).Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        End Sub

        ''' <summary>1 is the main text story, the only one a text document has.</summary>
        Public ReadOnly Property StoryRanges(ByVal Index As Integer) As Range
            Get
                If Index <> 1 Then Throw New Runtime.InteropServices.COMException("The requested member of the collection does not exist.")
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>Writes to the new name, relative to ChangeFileOpenDirectory's folder; the format is always plain text.</summary>
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As Object = Nothing, Optional ByVal LockComments As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal WritePassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal EmbedTrueTypeFonts As Object = Nothing, Optional ByVal SaveNativePictureFormat As Object = Nothing, Optional ByVal SaveFormsData As Object = Nothing,
                          Optional ByVal SaveAsAOCELetter As Object = Nothing)
            _fullName = IO.Path.Combine(_application.FileOpenDirectory, FileName)
            Save()
        End Sub

        Public Sub Save()
            IO.File.WriteAllText(_fullName, Text.Replace(vbCr, vbCrLf))
        End Sub

        ''' <summary>
        ''' This does nothing here, whereas Word selects the document's main story.
        ''' </summary>
        Public Sub [Select]()
        End Sub
    End Class

    Public Class Selection
        Public Property Range As Range
    End Class

    Public Class Range
        Public ReadOnly Property Find As Find
        Public Property HighlightColorIndex As Object

        Friend Sub New(ByVal document As Document)
            Find = New Find(document)
        End Sub
    End Class

    Public Class Find
        Private ReadOnly _document As Document

        Public Property Text As String = ""
        Public Property Replacement As New Replacement
        Public Property Font As New Font
        Public Property Highlight As Object
        Public Property Forward As Object
        Public Property Wrap As Object
        Public Property Format As Object
        Public Property MatchCase As Boolean
        Public Property MatchWholeWord As Boolean
        Public Property MatchWildcards As Object
        Public Property MatchSoundsLike As Object
        Public Property MatchAllWordForms As Object

        Friend Sub New(ByVal document As Document)
            _document = document
        End Sub

        Public Sub ClearFormatting()
            Font = New Font
            Highlight = Nothing
        End Sub

        ''' <summary>With Replace 2 (wdReplaceAll) every match is replaced; answers whether any was found.</summary>
        Public Function Execute(Optional ByVal Replace As Object = Nothing) As Boolean
            Dim pattern As String = System.Text.RegularExpressions.Regex.Escape(Special(Text))
            If MatchWholeWord Then pattern = "(?<!\w)" & pattern & "(?!\w)"
            Dim matcher As New System.Text.RegularExpressions.Regex(pattern, If(MatchCase, System.Text.RegularExpressions.RegexOptions.None, System.Text.RegularExpressions.RegexOptions.IgnoreCase))
            Dim found As Boolean = matcher.IsMatch(_document.Text)
            ' Replace 1 (wdReplaceOne) changes nothing here, whereas Word replaces the first
            ' match.
            If found And Replace = 2 Then _document.Text = matcher.Replace(_document.Text, Function(m) Special(Replacement.Text))
            Return found
        End Function

        Private Shared Function Special(ByVal value As String) As String
            ' Other Word codes, such as ^l or ^&, stay literal here.
            Return value.Replace("^p", vbCr).Replace("^t", vbTab)
        End Function
    End Class

    Public Class Replacement
        Public Property Text As String = ""
        Public Property Font As New Font
        Public Property Highlight As Object

        Public Sub ClearFormatting()
            Font = New Font
            Highlight = Nothing
        End Sub
    End Class

    Public Class Font
        Public Property Name As Object
        Public Property Size As Object
        Public Property Bold As Object
        Public Property Italic As Object
        Public Property Underline As Object
        Public Property StrikeThrough As Object
        Public Property DoubleStrikeThrough As Object
        Public Property Hidden As Object
        Public Property SmallCaps As Object
        Public Property AllCaps As Object
        Public Property Subscript As Object
        Public Property Superscript As Object
        Public Property Shadow As Object
        Public Property Outline As Object
        Public Property Emboss As Object
        Public Property Engrave As Object
        Public Property Color As Object
    End Class

    Public Class Options
        Public Property DefaultHighlightColorIndex As Object
    End Class
End Namespace

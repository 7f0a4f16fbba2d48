' Stand-in of the paid Aspose.Words package, which is not used: the members the report code calls.
Namespace Global.Aspose.Words

    Public Enum SaveFormat
        Doc
        Docx
        Pdf
    End Enum

    Public Enum ProtectionType
        [ReadOnly]
    End Enum

    Public Enum Orientation
        Portrait
        Landscape
    End Enum

    Public Enum ParagraphAlignment
        Left
        Center
        Right
    End Enum

    Public Enum BorderType
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum LineStyle
        None
        [Single]
    End Enum

    Public Class ConvertUtil
        Public Shared Function InchToPoint(inches As Double) As Double
            Return inches * 72
        End Function
    End Class

    Public Class Document
        Public Sub New()
            Throw New NotImplementedException()
        End Sub

        Public Sub New(fileName As String)
            Throw New NotImplementedException()
        End Sub

        Public ReadOnly Property MailMerge As MailMerge
        Public ReadOnly Property Sections As SectionCollection
        Public ReadOnly Property Range As Range

        Public Sub Protect(type As ProtectionType)
            Throw New NotImplementedException()
        End Sub

        ''' <summary>Saves in the format the file name's extension names.</summary>
        Public Sub Save(fileName As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub Save(fileName As String, format As SaveFormat)
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class MailMerge
        ''' <summary>Fills the merge fields named in names with the values at the same index.</summary>
        Public Sub Execute(names As String(), values As String())
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class SectionCollection
        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Throw New NotImplementedException()
            End Get
        End Property
    End Class

    Public Class Section
        Public Sub Remove()
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class Range
        Public ReadOnly Property Bookmarks As BookmarkCollection
    End Class

    Public Class BookmarkCollection
        ''' <summary>The bookmark of that name, or Nothing when the document has none.</summary>
        Default Public ReadOnly Property Item(name As String) As Bookmark
            Get
                Throw New NotImplementedException()
            End Get
        End Property
    End Class

    Public Class Bookmark
        Public Property Text As String
            Get
                Throw New NotImplementedException()
            End Get
            Set(value As String)
                Throw New NotImplementedException()
            End Set
        End Property
    End Class

    Public Class DocumentBuilder
        Public Sub New(doc As Document)
            Throw New NotImplementedException()
        End Sub

        ' Named apart from Font: the code's files import this namespace and use System.Drawing.Font.
        Public ReadOnly Property Font As New FontFormat
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat
        Public ReadOnly Property RowFormat As New RowFormat
        Public ReadOnly Property CellFormat As New CellFormat
        Public ReadOnly Property PageSetup As New PageSetup

        ''' <summary>Moves to the merge field and deletes it; False, cursor unmoved, when it is absent.</summary>
        Public Function MoveToMergeField(fieldName As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub Write(text As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub InsertParagraph()
            Throw New NotImplementedException()
        End Sub

        Public Sub InsertImage(fileName As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub StartTable()
            Throw New NotImplementedException()
        End Sub

        Public Sub InsertCell()
            Throw New NotImplementedException()
        End Sub

        Public Sub EndRow()
            Throw New NotImplementedException()
        End Sub

        Public Sub EndTable()
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class FontFormat
        Public Property Name As String
        Public Property Size As Double
        Public Property Bold As Boolean
        Public Property Superscript As Boolean
        Public Property Subscript As Boolean

        Public Sub ClearFormatting()
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As ParagraphAlignment
        ''' <summary>In points.</summary>
        Public Property LineSpacing As Double

        Public Sub ClearFormatting()
            Throw New NotImplementedException()
        End Sub
    End Class

    Public Class RowFormat
        Public Property AllowAutoFit As Boolean
    End Class

    Public Class CellFormat
        ''' <summary>In points.</summary>
        Public Property Width As Double
        Public Property HorizontalMerge As Tables.CellMerge
        Public Property VerticalMerge As Tables.CellMerge
        Public Property VerticalAlignment As Tables.CellVerticalAlignment
        Public ReadOnly Property Borders As New BorderCollection
    End Class

    Public Class BorderCollection
        Default Public ReadOnly Property Item(type As BorderType) As Border
            Get
                Throw New NotImplementedException()
            End Get
        End Property

        ''' <summary>Width of every border, in points.</summary>
        Public Property LineWidth As Double
    End Class

    Public Class Border
        Public Property LineStyle As LineStyle
    End Class

    Public Class PageSetup
        Public Property Orientation As Orientation
    End Class

End Namespace

Namespace Global.Aspose.Words.Tables

    Public Enum CellMerge
        None
        First
        Previous
    End Enum

    Public Enum CellVerticalAlignment
        Top
        Center
    End Enum

End Namespace

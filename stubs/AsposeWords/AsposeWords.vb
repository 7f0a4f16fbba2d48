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

    Public Enum ImportFormatMode
        KeepSourceFormatting
    End Enum

    Public Class ConvertUtil
        Public Shared Function InchToPoint(inches As Double) As Double
            Return inches * 72
        End Function
    End Class

    Public Class Document
        Friend ReadOnly SectionList As New List(Of Section)
        Friend IsReadOnly As Boolean

        ''' <summary>An empty document: one section holding one empty paragraph.</summary>
        Public Sub New()
            SectionList.Add(New Section(Me))
            SectionList(0).Blocks.Add(New Nodes.Paragraph)
        End Sub

        ''' <summary>Reads a template or a document this class saved in a Word format.</summary>
        Public Sub New(fileName As String)
            Using stream = IO.File.OpenRead(fileName)
                ' Only the XHTML that Save writes for the Word formats can be read back here,
                ' whereas Aspose.Words loads real DOC, DOCX and other Word files.
                Xhtml.Read(Me, stream)
            End Using
        End Sub

        Public ReadOnly Property MailMerge As New MailMerge(Me)
        Public ReadOnly Property Sections As New SectionCollection(Me)
        Public ReadOnly Property Range As New Range(Me)

        Public Sub Protect(type As ProtectionType)
            ' The protection type is ignored and only a flag is set, whereas Aspose.Words stores
            ' the protection in the document so that Word honours it.
            IsReadOnly = True
        End Sub

        ''' <summary>Saves in the format the file name's extension names.</summary>
        Public Sub Save(fileName As String)
            ' Every extension other than .pdf, .docx and .html included, gives SaveFormat.Doc
            ' here, whereas Aspose.Words also picks DOCX, HTML and other formats from the
            ' extension.
            Save(fileName, If(IO.Path.GetExtension(fileName).ToLowerInvariant() = ".pdf", SaveFormat.Pdf, SaveFormat.Doc))
        End Sub

        ''' <summary>The Word formats are written as XHTML, Pdf through MigraDoc.</summary>
        Public Sub Save(fileName As String, format As SaveFormat)
            Using stream = IO.File.Create(fileName)
                If format = SaveFormat.Pdf Then
                    Pdf.Write(Me, stream)
                Else
                    ' Doc and Docx both come out as the same XHTML here, not as the binary DOC or
                    ' OOXML package that Aspose.Words writes.
                    Xhtml.Write(Me, stream, IO.Path.GetFileNameWithoutExtension(fileName))
                End If
            End Using
        End Sub

        ''' <summary>Appends copies of srcDoc's sections after this document's own; they keep their formatting.</summary>
        Public Sub AppendDocument(srcDoc As Document, importFormatMode As ImportFormatMode)
            ' importFormatMode is ignored: the source is copied by writing it to XHTML and reading
            ' it back, so only what that round trip keeps reaches this document.
            Dim buffer As New IO.MemoryStream
            Xhtml.Write(srcDoc, buffer, "")
            buffer.Position = 0
            Dim copy As New Document
            copy.SectionList.Clear()
            Xhtml.Read(copy, buffer)
            For Each s In copy.SectionList
                s.Owner = Me
                SectionList.Add(s)
            Next
        End Sub

        ''' <summary>Every paragraph, table cells included, in document order.</summary>
        Friend Function Paragraphs() As List(Of (Sect As Section, Blocks As List(Of Object), Para As Nodes.Paragraph))
            Dim list As New List(Of (Sect As Section, Blocks As List(Of Object), Para As Nodes.Paragraph))
            For Each s In SectionList
                Collect(s, s.Blocks, list)
            Next
            Return list
        End Function

        Private Shared Sub Collect(s As Section, blocks As List(Of Object), list As List(Of (Sect As Section, Blocks As List(Of Object), Para As Nodes.Paragraph)))
            For Each b In blocks
                If TypeOf b Is Nodes.Paragraph Then
                    list.Add((s, blocks, DirectCast(b, Nodes.Paragraph)))
                Else
                    For Each r In DirectCast(b, Nodes.Table).Rows
                        For Each c In r.Cells
                            Collect(s, c.Blocks, list)
                        Next
                    Next
                End If
            Next
        End Sub
    End Class

    Public Class MailMerge
        Private ReadOnly doc As Document

        Friend Sub New(doc As Document)
            Me.doc = doc
        End Sub

        ''' <summary>Fills the merge fields named in names with the values at the same index.</summary>
        Public Sub Execute(names As String(), values As String())
            For Each p In doc.Paragraphs()
                Dim inlines = p.Para.Inlines
                For j = 0 To inlines.Count - 1
                    Dim f = TryCast(inlines(j), Nodes.Field)
                    If f IsNot Nothing Then
                        For i As Integer = 0 To names.Length - 1
                            If String.Equals(names(i), f.Name, StringComparison.OrdinalIgnoreCase) Then
                                Dim run As New Nodes.Run
                                run.Text = If(values(i), "")
                                run.Format = f.Format
                                inlines(j) = run
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class SectionCollection
        Private ReadOnly doc As Document

        Friend Sub New(doc As Document)
            Me.doc = doc
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Return doc.SectionList(index)
            End Get
        End Property
    End Class

    Public Class Section
        Friend Owner As Document
        Friend Orientation As Orientation
        ''' <summary>Paragraphs and tables.</summary>
        Friend ReadOnly Blocks As New List(Of Object)

        Friend Sub New(owner As Document)
            Me.Owner = owner
        End Sub

        Public Sub Remove()
            Owner.SectionList.Remove(Me)
        End Sub
    End Class

    Public Class Range
        Friend Sub New(doc As Document)
            Bookmarks = New BookmarkCollection(doc)
        End Sub

        Public ReadOnly Property Bookmarks As BookmarkCollection
    End Class

    Public Class BookmarkCollection
        Private ReadOnly doc As Document

        Friend Sub New(doc As Document)
            Me.doc = doc
        End Sub

        ''' <summary>The bookmark of that name, or Nothing when the document has none.</summary>
        Default Public ReadOnly Property Item(name As String) As Bookmark
            Get
                For Each p In doc.Paragraphs()
                    For Each b In p.Para.Inlines.OfType(Of Nodes.BookmarkNode)()
                        If String.Equals(b.Name, name, StringComparison.OrdinalIgnoreCase) Then Return New Bookmark(b)
                    Next
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Bookmark
        Private ReadOnly node As Nodes.BookmarkNode

        Friend Sub New(node As Nodes.BookmarkNode)
            Me.node = node
        End Sub

        Public Property Text As String
            Get
                Return node.Text
            End Get
            Set(value As String)
                node.Text = If(value, "")
            End Set
        End Property
    End Class

    ''' <summary>Writes at a cursor: a paragraph and the place in its list of runs.</summary>
    Public Class DocumentBuilder
        Private ReadOnly doc As Document
        Friend Sect As Section
        Friend Blocks As List(Of Object)
        Friend Para As Nodes.Paragraph
        Private pos As Integer
        ' The table being built, the list it sits in, the paragraph after it, its open row and cell.
        Private table As Nodes.Table
        Private tableBlocks As List(Of Object)
        Private afterTable As Nodes.Paragraph
        Private row As Nodes.Row
        Friend CurrentCell As Nodes.Cell

        Public Sub New(doc As Document)
            Me.doc = doc
            ParagraphFormat = New ParagraphFormat(Me)
            CellFormat = New CellFormat(Me)
            PageSetup = New PageSetup(Me)
            If doc.SectionList.Count = 0 Then doc.SectionList.Add(New Section(doc))
            ' The cursor starts at the first paragraph of the first section; one is made when it has none.
            Sect = doc.SectionList(0)
            Blocks = Sect.Blocks
            For Each p In doc.Paragraphs()
                If p.Sect Is Sect Then
                    Blocks = p.Blocks
                    Para = p.Para
                    Exit For
                End If
            Next
            If Para Is Nothing Then
                Para = New Nodes.Paragraph
                Blocks.Insert(0, Para)
            End If
        End Sub

        Public ReadOnly Property Font As New FontFormat
        Public ReadOnly Property ParagraphFormat As ParagraphFormat
        Public ReadOnly Property RowFormat As New RowFormat
        Public ReadOnly Property CellFormat As CellFormat
        Public ReadOnly Property PageSetup As PageSetup

        ''' <summary>Moves to the merge field and deletes it; False, cursor unmoved, when it is absent.</summary>
        Public Function MoveToMergeField(fieldName As String) As Boolean
            For Each p In doc.Paragraphs()
                For i As Integer = 0 To p.Para.Inlines.Count - 1
                    Dim f = TryCast(p.Para.Inlines(i), Nodes.Field)
                    If f IsNot Nothing AndAlso String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then
                        p.Para.Inlines.RemoveAt(i)
                        Sect = p.Sect
                        Blocks = p.Blocks
                        Para = p.Para
                        pos = i
                        Return True
                    End If
                Next
            Next
            Return False
        End Function

        Public Sub Write(text As String)
            Dim run As New Nodes.Run
            run.Text = If(text, "")
            run.Format = Font.ToRunFormat()
            Para.Inlines.Insert(pos, run)
            pos += 1
        End Sub

        ''' <summary>Ends the paragraph at the cursor; the cursor goes to the start of the next one.</summary>
        Public Sub InsertParagraph()
            Dim nextPara = Para.CopyFormat()
            nextPara.Inlines.AddRange(Para.Inlines.Skip(pos))
            Para.Inlines.RemoveRange(pos, Para.Inlines.Count - pos)
            Blocks.Insert(Blocks.IndexOf(Para) + 1, nextPara)
            Para = nextPara
            pos = 0
        End Sub

        ''' <summary>The picture at its own size, taken as 96 pixels an inch.</summary>
        Public Sub InsertImage(fileName As String)
            Dim pic As New Nodes.Picture
            pic.Data = IO.File.ReadAllBytes(fileName)
            pic.Format = Font.ToRunFormat()
            Using img = System.Drawing.Image.FromStream(New IO.MemoryStream(pic.Data))
                ' The picture's own resolution is not read, so every pixel counts as 0.75 pt (72 /
                ' 96) and a 200 × 100 pixel image becomes 150 × 75 pt, whereas Aspose.Words sizes
                ' images by the resolution stored in the file.
                pic.Width = img.Width * 0.75
                pic.Height = img.Height * 0.75
            End Using
            Para.Inlines.Insert(pos, pic)
            pos += 1
        End Sub

        ''' <summary>Starts a table at the cursor; the cursor goes back after it at EndTable.</summary>
        Public Sub StartTable()
            ' A second StartTable while a table is open does nothing here, whereas Aspose.Words
            ' starts a table nested in the current cell.
            If table IsNot Nothing Then Return
            If pos > 0 Then InsertParagraph()
            table = New Nodes.Table
            tableBlocks = Blocks
            afterTable = Para
            Blocks.Insert(Blocks.IndexOf(Para), table)
        End Sub

        ''' <summary>Adds a cell to the open row (a table and a row are opened when none is); it takes CellFormat.</summary>
        Public Sub InsertCell()
            StartTable()
            If row Is Nothing Then
                row = New Nodes.Row
                table.Rows.Add(row)
            End If
            CurrentCell = CellFormat.State.CopyFormat()
            row.Cells.Add(CurrentCell)
            Para = Para.CopyFormat()
            CurrentCell.Blocks.Add(Para)
            Blocks = CurrentCell.Blocks
            pos = 0
        End Sub

        Public Sub EndRow()
            row = Nothing
            CurrentCell = Nothing
        End Sub

        Public Sub EndTable()
            If table Is Nothing Then Return
            Blocks = tableBlocks
            Para = afterTable
            pos = 0
            table = Nothing
            row = Nothing
            CurrentCell = Nothing
        End Sub
    End Class

    ' Named apart from Font: the code's files import this namespace and use System.Drawing.Font.
    Public Class FontFormat
        Public Property Name As String = "Times New Roman"
        Public Property Size As Double = 12
        Public Property Bold As Boolean
        Public Property Superscript As Boolean
        Public Property Subscript As Boolean

        Public Sub ClearFormatting()
            Name = "Times New Roman"
            Size = 12
            Bold = False
            Superscript = False
            Subscript = False
        End Sub

        Friend Function ToRunFormat() As Nodes.RunFormat
            Dim f As New Nodes.RunFormat
            f.Name = Name
            f.Size = Size
            f.Bold = Bold
            f.Superscript = Superscript
            f.Subscript = Subscript
            Return f
        End Function
    End Class

    ''' <summary>The format of the paragraph at the cursor; new paragraphs copy it.</summary>
    Public Class ParagraphFormat
        Private ReadOnly builder As DocumentBuilder

        Friend Sub New(builder As DocumentBuilder)
            Me.builder = builder
        End Sub

        Public Property Alignment As ParagraphAlignment
            Get
                Return builder.Para.Alignment
            End Get
            Set(value As ParagraphAlignment)
                builder.Para.Alignment = value
            End Set
        End Property

        ''' <summary>In points.</summary>
        Public Property LineSpacing As Double
            Get
                Return builder.Para.LineSpacing
            End Get
            Set(value As Double)
                builder.Para.LineSpacing = value
            End Set
        End Property

        Public Sub ClearFormatting()
            Alignment = ParagraphAlignment.Left
            LineSpacing = 12
        End Sub
    End Class

    Public Class RowFormat
        ''' <summary>
        ''' The value is only stored and neither the builder nor the PDF layout reads it, whereas in
        ''' Aspose.Words it lets the row's cells resize to fit their content.
        ''' </summary>
        Public Property AllowAutoFit As Boolean
    End Class

    ''' <summary>Kept for the next cells, and applied to the cell just inserted.</summary>
    Public Class CellFormat
        Private ReadOnly builder As DocumentBuilder
        Friend ReadOnly State As New Nodes.Cell

        Friend Sub New(builder As DocumentBuilder)
            Me.builder = builder
            Borders = New BorderCollection(Me)
        End Sub

        ''' <summary>The cells a change goes to: the kept state and the cell just inserted, if any.</summary>
        Friend Function Cells() As List(Of Nodes.Cell)
            Dim list As New List(Of Nodes.Cell)
            list.Add(State)
            If builder.CurrentCell IsNot Nothing Then list.Add(builder.CurrentCell)
            Return list
        End Function

        ''' <summary>In points.</summary>
        Public Property Width As Double
            Get
                Return State.Width
            End Get
            Set(value As Double)
                For Each c As Nodes.Cell In Cells()
                    c.Width = value
                Next
            End Set
        End Property

        Public Property HorizontalMerge As Tables.CellMerge
            Get
                Return State.HMerge
            End Get
            Set(value As Tables.CellMerge)
                For Each c As Nodes.Cell In Cells()
                    c.HMerge = value
                Next
            End Set
        End Property

        Public Property VerticalMerge As Tables.CellMerge
            Get
                Return State.VMerge
            End Get
            Set(value As Tables.CellMerge)
                For Each c As Nodes.Cell In Cells()
                    c.VMerge = value
                Next
            End Set
        End Property

        Public Property VerticalAlignment As Tables.CellVerticalAlignment
            Get
                Return State.VAlign
            End Get
            Set(value As Tables.CellVerticalAlignment)
                For Each c As Nodes.Cell In Cells()
                    c.VAlign = value
                Next
            End Set
        End Property

        Public ReadOnly Property Borders As BorderCollection
    End Class

    Public Class BorderCollection
        Private ReadOnly format As CellFormat

        Friend Sub New(format As CellFormat)
            Me.format = format
        End Sub

        Default Public ReadOnly Property Item(type As BorderType) As Border
            Get
                Return New Border(format, type)
            End Get
        End Property

        ''' <summary>Width of every border, in points.</summary>
        Public Property LineWidth As Double
            Get
                Return format.State.BorderWidth
            End Get
            Set(value As Double)
                For Each c As Nodes.Cell In format.Cells()
                    c.BorderWidth = value
                Next
            End Set
        End Property
    End Class

    Public Class Border
        Private ReadOnly format As CellFormat
        Private ReadOnly side As BorderType

        Friend Sub New(format As CellFormat, side As BorderType)
            Me.format = format
            Me.side = side
        End Sub

        Public Property LineStyle As LineStyle
            Get
                Return If(format.State.Borders(side), LineStyle.Single, LineStyle.None)
            End Get
            Set(value As LineStyle)
                For Each c As Nodes.Cell In format.Cells()
                    c.Borders(side) = (value = LineStyle.Single)
                Next
            End Set
        End Property
    End Class

    ''' <summary>The page of the section the cursor is in.</summary>
    Public Class PageSetup
        Private ReadOnly builder As DocumentBuilder

        Friend Sub New(builder As DocumentBuilder)
            Me.builder = builder
        End Sub

        Public Property Orientation As Orientation
            Get
                Return builder.Sect.Orientation
            End Get
            Set(value As Orientation)
                builder.Sect.Orientation = value
            End Set
        End Property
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

' Stand-in of the paid Aspose.Words package: the small document model its members build, save and read.
Namespace Global.Aspose.Words.Nodes

    ''' <summary>Formatting of a run of text.</summary>
    Friend Class RunFormat
        Friend Name As String = "Times New Roman"
        Friend Size As Double = 12
        Friend Bold As Boolean
        Friend Superscript As Boolean
        Friend Subscript As Boolean

        Friend Function Copy() As RunFormat
            Return DirectCast(MemberwiseClone(), RunFormat)
        End Function
    End Class

    Friend MustInherit Class Inline
        Friend Format As New RunFormat
    End Class

    Friend Class Run
        Inherits Inline
        Friend Text As String
    End Class

    ''' <summary>A merge field not filled yet, shown as «Name».</summary>
    Friend Class Field
        Inherits Inline
        Friend Name As String
    End Class

    ''' <summary>A bookmark around its text.</summary>
    Friend Class BookmarkNode
        Inherits Inline
        Friend Name As String
        Friend Text As String = ""
    End Class

    ''' <summary>An inline picture; Width and Height in points.</summary>
    Friend Class Picture
        Inherits Inline
        Friend Data As Byte()
        Friend Width As Double
        Friend Height As Double

        Friend ReadOnly Property Mime As String
            Get
                If Data.Length > 3 AndAlso Data(0) = &H89 AndAlso Data(1) = &H50 Then Return "image/png"
                If Data.Length > 3 AndAlso Data(0) = &H42 AndAlso Data(1) = &H4D Then Return "image/bmp"
                If Data.Length > 3 AndAlso Data(0) = &H47 AndAlso Data(1) = &H49 Then Return "image/gif"
                Return "image/jpeg"
            End Get
        End Property
    End Class

    ''' <summary>A paragraph; LineSpacing in points, 12 being single spacing.</summary>
    Friend Class Paragraph
        Friend Alignment As ParagraphAlignment
        Friend LineSpacing As Double = 12
        Friend Inlines As New List(Of Inline)

        Friend Function CopyFormat() As Paragraph
            Dim p As New Paragraph
            p.Alignment = Alignment
            p.LineSpacing = LineSpacing
            Return p
        End Function
    End Class

    ''' <summary>A table cell as the builder makes it: merges are flags on the cells, as in Word.</summary>
    Friend Class Cell
        Friend Width As Double
        Friend HMerge As Tables.CellMerge
        Friend VMerge As Tables.CellMerge
        Friend VAlign As Tables.CellVerticalAlignment
        ''' <summary>Indexed by BorderType: top, bottom, left, right.</summary>
        Friend Borders(3) As Boolean
        Friend BorderWidth As Double = 0.5
        ''' <summary>Paragraphs and tables.</summary>
        Friend Blocks As New List(Of Object)

        Friend Function CopyFormat() As Cell
            Dim c As New Cell
            c.Width = Width
            c.HMerge = HMerge
            c.VMerge = VMerge
            c.VAlign = VAlign
            c.BorderWidth = BorderWidth
            c.Borders = DirectCast(Borders.Clone(), Boolean())
            Return c
        End Function
    End Class

    Friend Class Row
        Friend Cells As New List(Of Cell)
    End Class

    Friend Class Table
        Friend Rows As New List(Of Row)
    End Class

    ''' <summary>A cell as shown: the merged cells joined, placed on the table's column grid.</summary>
    Friend Class ShownCell
        Friend Source As Cell
        Friend X As Double
        Friend Width As Double
        Friend Column As Integer
        Friend ColSpan As Integer = 1
        Friend RowSpan As Integer = 1
        ''' <summary>The cell above that this one continues downwards, or Nothing.</summary>
        Friend Origin As ShownCell
    End Class

    ''' <summary>Lays a table out on a column grid made from every cell edge.</summary>
    Friend Class TableLayout
        Friend Columns As New List(Of Double)
        ''' <summary>Per row, the cells shown there (those continued from above are left out).</summary>
        Friend Rows As New List(Of List(Of ShownCell))

        Friend Sub New(table As Table)
            Dim all As New List(Of List(Of ShownCell))
            Dim edges As New SortedSet(Of Double)
            edges.Add(0)
            For Each row In table.Rows
                Dim shown As New List(Of ShownCell)
                Dim x As Double = 0, i As Integer = 0
                While i < row.Cells.Count
                    Dim sc As New ShownCell
                    sc.Source = row.Cells(i)
                    sc.X = x
                    sc.Width = row.Cells(i).Width
                    i += 1
                    If sc.Source.HMerge = Tables.CellMerge.First Then
                        While i < row.Cells.Count AndAlso row.Cells(i).HMerge = Tables.CellMerge.Previous
                            sc.Width += row.Cells(i).Width
                            i += 1
                        End While
                    End If
                    If sc.Source.VMerge = Tables.CellMerge.Previous AndAlso all.Count > 0 Then
                        For Each above In all(all.Count - 1)
                            If Math.Abs(above.X - x) < 0.5 AndAlso (above.Origin IsNot Nothing OrElse above.Source.VMerge = Tables.CellMerge.First) Then
                                sc.Origin = If(above.Origin, above)
                                sc.Origin.RowSpan += 1
                                Exit For
                            End If
                        Next
                    End If
                    x += sc.Width
                    edges.Add(Math.Round(sc.X, 2))
                    edges.Add(Math.Round(x, 2))
                    shown.Add(sc)
                End While
                all.Add(shown)
            Next
            Dim grid As New List(Of Double)(edges)
            For i = 1 To grid.Count - 1
                Columns.Add(grid(i) - grid(i - 1))
            Next
            For Each shown In all
                Dim visible As New List(Of ShownCell)
                For Each sc In shown
                    sc.Column = grid.IndexOf(Math.Round(sc.X, 2))
                    sc.ColSpan = Math.Max(1, grid.IndexOf(Math.Round(sc.X + sc.Width, 2)) - sc.Column)
                    If sc.Origin Is Nothing Then visible.Add(sc)
                Next
                Rows.Add(visible)
            Next
        End Sub
    End Class

End Namespace

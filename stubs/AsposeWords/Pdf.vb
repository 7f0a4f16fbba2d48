' Stand-in of the paid Aspose.Words package: SaveFormat.Pdf, the document model laid out by MigraDoc
' on A4 pages with Debian's fonts.
Namespace Global.Aspose.Words

    Friend NotInheritable Class Pdf
        Private Const Margin As Double = 56.7 ' 2 cm
        ' The Symbol font places Greek letters on the Latin ones.
        Private Const Latin As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
        Private Const Greek As String = "ΑΒΧΔΕΦΓΗΙϑΚΛΜΝΟΠΘΡΣΤΥςΩΞΨΖαβχδεφγηιϕκλμνοπθρστυϖωξψζ"

        Friend Shared Sub Write(doc As Document, stream As IO.Stream)
            ' The resolver is installed once per process and looks only under /usr/share/fonts, so
            ' without those Debian font files rendering throws FileNotFoundException, whereas
            ' Aspose.Words uses the system's own font folders.
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DebianFonts
            Dim md As New MigraDoc.DocumentObjectModel.Document
            md.Styles("Normal").Font.Name = "Times New Roman"
            md.Styles("Normal").Font.Size = 12
            For Each s In doc.SectionList
                Dim ms = md.AddSection()
                Dim landscape = s.Orientation = Orientation.Landscape
                With ms.PageSetup
                    .PageWidth = MigraDoc.DocumentObjectModel.Unit.FromPoint(If(landscape, 841.9, 595.3))
                    .PageHeight = MigraDoc.DocumentObjectModel.Unit.FromPoint(If(landscape, 595.3, 841.9))
                    ' The margins are fixed at 2 cm on every side, because the section keeps no
                    ' margins of its own.
                    .TopMargin = MigraDoc.DocumentObjectModel.Unit.FromPoint(Margin)
                    .BottomMargin = .TopMargin
                    .LeftMargin = .TopMargin
                    .RightMargin = .TopMargin
                End With
                AddBlocks(ms.Elements, s.Blocks, If(landscape, 841.9, 595.3) - 2 * Margin)
            Next
            If md.Sections.Count = 0 Then md.AddSection()
            Dim renderer As New MigraDoc.Rendering.PdfDocumentRenderer
            renderer.Document = md
            renderer.RenderDocument()
            renderer.PdfDocument.Save(stream, False)
        End Sub

        ''' <summary>Adds paragraphs and tables; width is the room they have, in points.</summary>
        Private Shared Sub AddBlocks(elements As MigraDoc.DocumentObjectModel.DocumentElements, blocks As List(Of Object), width As Double)
            For Each b In blocks
                If TypeOf b Is Nodes.Paragraph Then
                    AddParagraph(elements.AddParagraph(), DirectCast(b, Nodes.Paragraph), width)
                Else
                    AddTable(elements, DirectCast(b, Nodes.Table), width)
                End If
            Next
        End Sub

        Private Shared Sub AddParagraph(mp As MigraDoc.DocumentObjectModel.Paragraph, p As Nodes.Paragraph, width As Double)
            mp.Format.Alignment = If(p.Alignment = ParagraphAlignment.Center, MigraDoc.DocumentObjectModel.ParagraphAlignment.Center,
                If(p.Alignment = ParagraphAlignment.Right, MigraDoc.DocumentObjectModel.ParagraphAlignment.Right, MigraDoc.DocumentObjectModel.ParagraphAlignment.Left))
            If p.LineSpacing <> 12 Then
                mp.Format.LineSpacingRule = MigraDoc.DocumentObjectModel.LineSpacingRule.Multiple
                mp.Format.LineSpacing = p.LineSpacing / 12
            End If
            For Each x In p.Inlines
                Dim text As String = Nothing
                If TypeOf x Is Nodes.Run Then text = DirectCast(x, Nodes.Run).Text
                If TypeOf x Is Nodes.Field Then text = "«" & DirectCast(x, Nodes.Field).Name & "»"
                If TypeOf x Is Nodes.BookmarkNode Then text = DirectCast(x, Nodes.BookmarkNode).Text
                If TypeOf x Is Nodes.Picture Then
                    ' A picture wider than its room is scaled down to fit.
                    Dim pic = DirectCast(x, Nodes.Picture)
                    Dim scale = Math.Min(1, width / pic.Width)
                    Dim img = mp.AddImage("base64:" & Convert.ToBase64String(pic.Data))
                    img.Width = MigraDoc.DocumentObjectModel.Unit.FromPoint(pic.Width * scale)
                    img.Height = MigraDoc.DocumentObjectModel.Unit.FromPoint(pic.Height * scale)
                End If
                If Not String.IsNullOrEmpty(text) Then
                    Dim f = x.Format
                    If String.Equals(f.Name, "Symbol", StringComparison.OrdinalIgnoreCase) Then
                        Dim chars() As Char = text.ToCharArray()
                        For i As Integer = 0 To chars.Length - 1
                            ' Each letter is swapped for the one at the same index in Greek, so
                            ' 'a' becomes 'α' and 'D' becomes 'Δ', and any other character stays
                            ' as it is.
                            If Latin.IndexOf(chars(i)) >= 0 Then chars(i) = Greek(Latin.IndexOf(chars(i)))
                        Next
                        text = New String(chars)
                    End If
                    Dim ft = mp.AddFormattedText(text)
                    ft.Font.Name = f.Name
                    ft.Font.Size = f.Size
                    ft.Font.Bold = f.Bold
                    If f.Superscript Then
                        ft.Font.Superscript = True
                    ElseIf f.Subscript Then
                        ft.Font.Subscript = True
                    End If
                End If
            Next
        End Sub

        ''' <summary>A table wider than its room is narrowed to fit, every column alike.</summary>
        Private Shared Sub AddTable(elements As MigraDoc.DocumentObjectModel.DocumentElements, t As Nodes.Table, width As Double)
            Dim layout As New Nodes.TableLayout(t)
            Dim empty As Boolean = True
            For Each shown In layout.Rows
                If shown.Count > 0 Then empty = False
            Next
            If layout.Columns.Count = 0 OrElse empty Then Return
            Dim scale = Math.Min(1, width / layout.Columns.Sum())
            Dim mt = elements.AddTable()
            For Each c In layout.Columns
                mt.AddColumn(MigraDoc.DocumentObjectModel.Unit.FromPoint(c * scale))
            Next
            For Each row In layout.Rows
                mt.AddRow()
            Next
            For r = 0 To layout.Rows.Count - 1
                For Each sc In layout.Rows(r)
                    Dim c = sc.Source
                    Dim mc = mt.Rows(r).Cells(sc.Column)
                    mc.MergeRight = sc.ColSpan - 1
                    mc.MergeDown = Math.Min(sc.RowSpan, layout.Rows.Count - r) - 1
                    mc.VerticalAlignment = If(c.VAlign = Tables.CellVerticalAlignment.Center,
                        MigraDoc.DocumentObjectModel.Tables.VerticalAlignment.Center, MigraDoc.DocumentObjectModel.Tables.VerticalAlignment.Top)
                    ' Every grid cell under a merged one gets its borders, so each edge is drawn.
                    For dr = 0 To mc.MergeDown
                        For dc = 0 To mc.MergeRight
                            Dim borders = mt.Rows(r + dr).Cells(sc.Column + dc).Borders
                            Dim lines = {borders.Top, borders.Bottom, borders.Left, borders.Right}
                            For side = 0 To 3
                                lines(side).Visible = c.Borders(side)
                                lines(side).Width = MigraDoc.DocumentObjectModel.Unit.FromPoint(c.BorderWidth)
                            Next
                        Next
                    Next
                    ' Tables nested in a cell are left out of the PDF, whereas Aspose.Words
                    ' renders them.
                    Dim paragraphs As New List(Of Object)
                    For Each b In c.Blocks
                        If TypeOf b Is Nodes.Paragraph Then paragraphs.Add(b)
                    Next
                    AddBlocks(mc.Elements, paragraphs, sc.Width * scale - 7)
                Next
            Next
        End Sub
    End Class

    ''' <summary>Font files of Debian's fonts-liberation and fonts-dejavu-core: Arial, Times New Roman and
    ''' Courier New by their metric twins, any other family (Symbol too) by DejaVu Sans.</summary>
    Friend Class DebianFonts
        Implements PdfSharp.Fonts.IFontResolver

        ''' <summary>
        ''' The italic flag is ignored, so italic text gets the upright face.
        ''' </summary>
        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim face As String
            Select Case familyName.ToLowerInvariant()
                Case "arial", "helvetica", "liberation sans" : face = "LiberationSans-" & If(bold, "Bold", "Regular")
                Case "times new roman", "times", "liberation serif" : face = "LiberationSerif-" & If(bold, "Bold", "Regular")
                Case "courier new", "courier", "liberation mono" : face = "LiberationMono-" & If(bold, "Bold", "Regular")
                Case Else : face = "DejaVuSans" & If(bold, "-Bold", "")
            End Select
            Return New PdfSharp.Fonts.FontResolverInfo(face)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Dim files = IO.Directory.GetFiles("/usr/share/fonts", faceName & ".ttf", IO.SearchOption.AllDirectories)
            If files.Length = 0 Then Throw New IO.FileNotFoundException("Font file not found; install fonts-liberation and fonts-dejavu-core.", faceName & ".ttf")
            Return IO.File.ReadAllBytes(files(0))
        End Function
    End Class

End Namespace

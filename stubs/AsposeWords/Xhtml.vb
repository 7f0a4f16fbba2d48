' Stand-in of the paid Aspose.Words package: the Word formats, written and read as XHTML.
' A section is <div class="section portrait|landscape">, a merge field the text «name», a bookmark
' <a id="name" name="name">text</a>, a picture <img src="data:..."/>, merged cells colspan/rowspan.
Namespace Global.Aspose.Words

    Friend NotInheritable Class Xhtml
        Private Const Ns As String = "http://www.w3.org/1999/xhtml"
        Private Const Style As String = "p { margin: 0 } table { border-collapse: collapse }"

        Friend Shared Sub Write(doc As Document, stream As IO.Stream, title As String)
            Dim settings As New Xml.XmlWriterSettings
            settings.OmitXmlDeclaration = True
            settings.Encoding = New Text.UTF8Encoding(False)
            Using w = Xml.XmlWriter.Create(stream, settings)
                w.WriteStartElement("html", Ns)
                w.WriteStartElement("head", Ns)
                Meta(w, "http-equiv", "Content-Type", "text/html; charset=utf-8")
                If doc.IsReadOnly Then Meta(w, "name", "protection", "readOnly")
                w.WriteElementString("title", Ns, title)
                w.WriteStartElement("style", Ns)
                w.WriteAttributeString("type", "text/css")
                w.WriteString(Style)
                w.WriteFullEndElement()
                w.WriteFullEndElement()
                w.WriteStartElement("body", Ns)
                For Each s In doc.SectionList
                    w.WriteWhitespace(vbLf)
                    w.WriteStartElement("div", Ns)
                    w.WriteAttributeString("class", "section " & s.Orientation.ToString().ToLowerInvariant())
                    If s IsNot doc.SectionList(0) Then w.WriteAttributeString("style", "page-break-before:always")
                    WriteBlocks(w, s.Blocks)
                    w.WriteFullEndElement()
                Next
                w.WriteFullEndElement()
                w.WriteFullEndElement()
            End Using
        End Sub

        Private Shared Sub Meta(w As Xml.XmlWriter, kind As String, name As String, content As String)
            w.WriteStartElement("meta", Ns)
            w.WriteAttributeString(kind, name)
            w.WriteAttributeString("content", content)
            w.WriteEndElement()
        End Sub

        Private Shared Sub WriteBlocks(w As Xml.XmlWriter, blocks As List(Of Object))
            For Each b In blocks
                w.WriteWhitespace(vbLf)
                If TypeOf b Is Nodes.Paragraph Then WriteParagraph(w, DirectCast(b, Nodes.Paragraph)) Else WriteTable(w, DirectCast(b, Nodes.Table))
            Next
        End Sub

        Private Shared Sub WriteParagraph(w As Xml.XmlWriter, p As Nodes.Paragraph)
            w.WriteStartElement("p", Ns)
            w.WriteAttributeString("style", "text-align:" & p.Alignment.ToString().ToLowerInvariant() &
                If(p.LineSpacing = 12, "", ";line-height:" & (p.LineSpacing / 12).ToString("0.###", Globalization.CultureInfo.InvariantCulture)))
            ' An empty paragraph keeps its line in HTML through a no-break space, dropped again on reading.
            If p.Inlines.Count = 0 Then w.WriteString(ChrW(160))
            For Each x In p.Inlines
                If TypeOf x Is Nodes.Picture Then
                    Dim pic = DirectCast(x, Nodes.Picture)
                    w.WriteStartElement("img", Ns)
                    w.WriteAttributeString("src", "data:" & pic.Mime & ";base64," & Convert.ToBase64String(pic.Data))
                    w.WriteAttributeString("alt", "")
                    w.WriteAttributeString("style", "width:" & Pt(pic.Width) & ";height:" & Pt(pic.Height))
                    w.WriteEndElement()
                Else
                    Dim f = x.Format
                    Dim css = "font-family:" & f.Name & ";font-size:" & Pt(f.Size) & If(f.Bold, ";font-weight:bold", "") &
                        If(f.Superscript, ";vertical-align:super", If(f.Subscript, ";vertical-align:sub", ""))
                    If TypeOf x Is Nodes.BookmarkNode Then
                        w.WriteStartElement("a", Ns)
                        w.WriteAttributeString("id", DirectCast(x, Nodes.BookmarkNode).Name)
                        w.WriteAttributeString("name", DirectCast(x, Nodes.BookmarkNode).Name)
                    Else
                        w.WriteStartElement("span", Ns)
                    End If
                    w.WriteAttributeString("style", css)
                    If TypeOf x Is Nodes.Run Then w.WriteString(DirectCast(x, Nodes.Run).Text)
                    If TypeOf x Is Nodes.Field Then w.WriteString("«" & DirectCast(x, Nodes.Field).Name & "»")
                    If TypeOf x Is Nodes.BookmarkNode Then w.WriteString(DirectCast(x, Nodes.BookmarkNode).Text)
                    w.WriteFullEndElement()
                End If
            Next
            w.WriteFullEndElement()
        End Sub

        Private Shared Sub WriteTable(w As Xml.XmlWriter, t As Nodes.Table)
            Dim layout As New Nodes.TableLayout(t)
            w.WriteStartElement("table", Ns)
            w.WriteAttributeString("style", "border-collapse:collapse")
            For Each row In layout.Rows
                w.WriteWhitespace(vbLf)
                w.WriteStartElement("tr", Ns)
                For Each sc In row
                    Dim c = sc.Source
                    w.WriteStartElement("td", Ns)
                    If sc.ColSpan > 1 Then w.WriteAttributeString("colspan", sc.ColSpan.ToString())
                    If sc.RowSpan > 1 Then w.WriteAttributeString("rowspan", sc.RowSpan.ToString())
                    w.WriteAttributeString("width", Math.Round(sc.Width * 4 / 3).ToString())
                    Dim css = "width:" & Pt(sc.Width) & ";vertical-align:" & If(c.VAlign = Tables.CellVerticalAlignment.Center, "middle", "top")
                    For Each side In {BorderType.Top, BorderType.Bottom, BorderType.Left, BorderType.Right}
                        If c.Borders(side) Then css &= ";border-" & side.ToString().ToLowerInvariant() & ":" & Pt(c.BorderWidth) & " solid black"
                    Next
                    w.WriteAttributeString("style", css)
                    WriteBlocks(w, c.Blocks)
                    w.WriteFullEndElement()
                Next
                w.WriteFullEndElement()
            Next
            w.WriteFullEndElement()
        End Sub

        Private Shared Function Pt(value As Double) As String
            Return value.ToString("0.##", Globalization.CultureInfo.InvariantCulture) & "pt"
        End Function

        ''' <summary>Reads the sections of an XHTML file into doc.</summary>
        Friend Shared Sub Read(doc As Document, stream As IO.Stream)
            Dim settings As New Xml.XmlReaderSettings
            settings.DtdProcessing = Xml.DtdProcessing.Ignore
            settings.XmlResolver = Nothing
            Dim root As XElement
            ' Only well-formed XML is read here, so a real .doc or .docx file makes XElement.Load
            ' throw an XmlException, whereas Aspose.Words opens those Word formats itself.
            Using r = Xml.XmlReader.Create(stream, settings)
                root = XElement.Load(r)
            End Using
            doc.IsReadOnly = False
            Dim body As XElement = Nothing
            For Each e In root.Descendants()
                If e.Name.LocalName = "meta" AndAlso CStr(e.Attribute("name")) = "protection" Then doc.IsReadOnly = True
                If body Is Nothing AndAlso e.Name.LocalName = "body" Then body = e
            Next
            If body Is Nothing Then Throw New InvalidOperationException("The file has no body element.")
            Dim divs As New List(Of XElement)
            For Each e In body.Elements()
                If e.Name.LocalName = "div" AndAlso If(CStr(e.Attribute("class")), "").Contains("section") Then divs.Add(e)
            Next
            If divs.Count = 0 AndAlso (body.HasElements OrElse body.Value.Trim() <> "") Then divs.Add(body)
            For Each div In divs
                Dim s As New Section(doc)
                If If(CStr(div.Attribute("class")), "").Contains("landscape") Then s.Orientation = Orientation.Landscape
                ReadBlocks(div, s.Blocks, New Nodes.RunFormat)
                doc.SectionList.Add(s)
            Next
        End Sub

        Private Shared Sub ReadBlocks(parent As XElement, blocks As List(Of Object), format As Nodes.RunFormat)
            Dim loose As Nodes.Paragraph = Nothing
            For Each node In parent.Nodes()
                Dim e = TryCast(node, XElement)
                Dim name = If(e Is Nothing, "", e.Name.LocalName)
                If name = "p" OrElse name = "div" OrElse name = "table" Then
                    loose = Nothing
                    If name = "p" Then
                        blocks.Add(ReadParagraph(e, format))
                    ElseIf name = "div" Then
                        ReadBlocks(e, blocks, ApplyStyle(e, format))
                    Else
                        blocks.Add(ReadTable(e, format))
                    End If
                ElseIf e IsNot Nothing OrElse TypeOf node Is XText AndAlso DirectCast(node, XText).Value.Trim() <> "" Then
                    ' Text or inline elements outside a paragraph form one.
                    If loose Is Nothing Then
                        loose = New Nodes.Paragraph
                        blocks.Add(loose)
                    End If
                    ReadInline(node, format, loose)
                End If
            Next
        End Sub

        Private Shared Function ReadParagraph(e As XElement, format As Nodes.RunFormat) As Nodes.Paragraph
            Dim p As New Nodes.Paragraph
            Dim css = Styles(e)
            If css.ContainsKey("text-align") Then [Enum].TryParse(css("text-align"), True, p.Alignment)
            If css.ContainsKey("line-height") Then
                Dim value = Number(css("line-height"))
                p.LineSpacing = If(css("line-height").EndsWith("pt"), value, value * 12)
            End If
            Dim inner = ApplyStyle(e, format)
            For Each node In e.Nodes()
                ReadInline(node, inner, p)
            Next
            If p.Inlines.Count = 1 AndAlso TypeOf p.Inlines(0) Is Nodes.Run AndAlso DirectCast(p.Inlines(0), Nodes.Run).Text = ChrW(160) Then p.Inlines.Clear()
            Return p
        End Function

        Private Shared Sub ReadInline(node As XNode, format As Nodes.RunFormat, p As Nodes.Paragraph)
            If TypeOf node Is XText Then
                ' Line breaks of a hand-written file are spaces; «name» is a merge field.
                Dim value = Text.RegularExpressions.Regex.Replace(DirectCast(node, XText).Value, "\s*\n\s*", " ")
                Dim parts = Text.RegularExpressions.Regex.Split(value, "«([^»]*)»")
                For i = 0 To parts.Length - 1
                    If i Mod 2 = 1 Then
                        Dim field As New Nodes.Field
                        field.Name = parts(i)
                        field.Format = format.Copy()
                        p.Inlines.Add(field)
                    ElseIf parts(i) <> "" Then
                        Dim run As New Nodes.Run
                        run.Text = parts(i)
                        run.Format = format.Copy()
                        p.Inlines.Add(run)
                    End If
                Next
                Return
            End If
            Dim e = TryCast(node, XElement)
            If e Is Nothing Then Return
            Dim inner = ApplyStyle(e, format)
            Select Case e.Name.LocalName
                Case "a"
                    Dim name = If(CStr(e.Attribute("name")), CStr(e.Attribute("id")))
                    If name IsNot Nothing Then
                        Dim bookmark As New Nodes.BookmarkNode
                        bookmark.Name = name
                        bookmark.Text = e.Value
                        bookmark.Format = inner
                        p.Inlines.Add(bookmark)
                        Return
                    End If
                Case "img"
                    Dim src = CStr(e.Attribute("src"))
                    If src IsNot Nothing AndAlso src.StartsWith("data:") Then
                        Dim css = Styles(e)
                        Dim pic As New Nodes.Picture
                        pic.Data = Convert.FromBase64String(src.Substring(src.IndexOf(",") + 1))
                        pic.Width = Number(Value(css, "width"))
                        pic.Height = Number(Value(css, "height"))
                        p.Inlines.Add(pic)
                    End If
                    Return
            End Select
            For Each child In e.Nodes()
                ReadInline(child, inner, p)
            Next
        End Sub

        Private Shared Function ReadTable(e As XElement, format As Nodes.RunFormat) As Nodes.Table
            Dim t As New Nodes.Table
            ' Cells that a rowspan above still covers: position, the cell to copy, rows left.
            Dim pending As New List(Of (X As Double, Cell As Nodes.Cell, Left As Integer))
            Dim trs As New List(Of XElement)
            For Each d In e.Descendants()
                If d.Name.LocalName = "tr" Then trs.Add(d)
            Next
            For Each tr In trs
                Dim row As New Nodes.Row
                Dim x As Double = 0
                Dim tds As New Queue(Of XElement)
                For Each child In tr.Elements()
                    If child.Name.LocalName = "td" OrElse child.Name.LocalName = "th" Then tds.Enqueue(child)
                Next
                Do
                    Dim covered As Integer = -1
                    For i As Integer = 0 To pending.Count - 1
                        If pending(i).Left > 0 AndAlso Math.Abs(pending(i).X - x) < 0.5 Then
                            covered = i
                            Exit For
                        End If
                    Next
                    If covered >= 0 Then
                        Dim pc = pending(covered)
                        Dim cont = pc.Cell.CopyFormat()
                        cont.VMerge = Tables.CellMerge.Previous
                        cont.Blocks.Add(New Nodes.Paragraph)
                        row.Cells.Add(cont)
                        pending(covered) = (pc.X, pc.Cell, pc.Left - 1)
                        x += cont.Width
                    ElseIf tds.Count > 0 Then
                        Dim td = tds.Dequeue()
                        Dim c = ReadCell(td, format)
                        Dim span = CInt(If(CStr(td.Attribute("rowspan")), "1"))
                        If span > 1 Then
                            c.VMerge = Tables.CellMerge.First
                            pending.Add((x, c, span - 1))
                        End If
                        row.Cells.Add(c)
                        x += c.Width
                    Else
                        ' Past the cells of the row: on to the next place a rowspan above still covers, if any.
                        Dim found As Boolean = False
                        Dim nextX As Double = 0
                        For Each pc In pending
                            If pc.Left > 0 AndAlso pc.X > x AndAlso (Not found OrElse pc.X < nextX) Then
                                nextX = pc.X
                                found = True
                            End If
                        Next
                        If Not found Then Exit Do
                        x = nextX
                    End If
                Loop
                t.Rows.Add(row)
            Next
            Return t
        End Function

        Private Shared Function ReadCell(td As XElement, format As Nodes.RunFormat) As Nodes.Cell
            Dim c As New Nodes.Cell
            Dim css = Styles(td)
            c.Width = If(css.ContainsKey("width"), Number(css("width")), 72 * CInt(If(CStr(td.Attribute("colspan")), "1")))
            If Value(css, "vertical-align") = "middle" Then c.VAlign = Tables.CellVerticalAlignment.Center
            For Each side In {BorderType.Top, BorderType.Bottom, BorderType.Left, BorderType.Right}
                Dim spec = Value(css, "border-" & side.ToString().ToLowerInvariant())
                If spec = "" Then spec = Value(css, "border")
                If spec <> "" AndAlso Not spec.StartsWith("none") Then
                    c.Borders(side) = True
                    c.BorderWidth = Number(spec)
                End If
            Next
            ReadBlocks(td, c.Blocks, ApplyStyle(td, format))
            If c.Blocks.Count = 0 Then c.Blocks.Add(New Nodes.Paragraph)
            Return c
        End Function

        ''' <summary>The run format inside e: its style attribute and its kind (b, sup, sub).</summary>
        Private Shared Function ApplyStyle(e As XElement, format As Nodes.RunFormat) As Nodes.RunFormat
            Dim f = format.Copy()
            Dim css = Styles(e)
            If css.ContainsKey("font-family") Then f.Name = css("font-family").Split(","c)(0).Trim(" "c, "'"c, """"c)
            If css.ContainsKey("font-size") Then f.Size = Number(css("font-size")) * If(css("font-size").EndsWith("px"), 0.75, 1)
            If css.ContainsKey("font-weight") Then f.Bold = css("font-weight") = "bold" OrElse css("font-weight") = "700"
            If css.ContainsKey("vertical-align") Then
                f.Superscript = css("vertical-align") = "super"
                f.Subscript = css("vertical-align") = "sub"
            End If
            Select Case e.Name.LocalName
                Case "b", "strong" : f.Bold = True
                Case "sup" : f.Superscript = True
                Case "sub" : f.Subscript = True
            End Select
            Return f
        End Function

        Private Shared Function Styles(e As XElement) As Dictionary(Of String, String)
            Dim css As New Dictionary(Of String, String)
            For Each item In If(CStr(e.Attribute("style")), "").Split(";"c)
                Dim colon = item.IndexOf(":"c)
                If colon > 0 Then css(item.Substring(0, colon).Trim().ToLowerInvariant()) = item.Substring(colon + 1).Trim()
            Next
            Return css
        End Function

        Private Shared Function Value(css As Dictionary(Of String, String), key As String) As String
            Return If(css.ContainsKey(key), css(key), "")
        End Function

        ''' <summary>The number a CSS length starts with.</summary>
        Private Shared Function Number(value As String) As Double
            Dim m = Text.RegularExpressions.Regex.Match(value, "^[0-9.]+")
            Return If(m.Success, Double.Parse(m.Value, Globalization.CultureInfo.InvariantCulture), 0)
        End Function
    End Class

End Namespace

''' <summary>
''' Serves as an abstract owner-drawn list control: a derived class draws the rows in DrawItems and
''' reports the content height through TotalHeight. The base class draws the background, column
''' headers, border and scroll bars. Each paint runs in order: background, rows, scroll bar layout,
''' headers over the rows, then border. Column edits travel from Column to ColumnCollection to
''' OnColumnsChanged, which repaints. Mouse handlers share a small set of fields to resize a column
''' by dragging the right edge of its header. BeginUpdate and EndUpdate bracket bulk changes so no
''' paint happens in between.
''' </summary>
Public MustInherit Class View
	Inherits System.Windows.Forms.Control

	''' <summary>
	''' Both heights are derived from the font in OnFontChanged and are not set anywhere else here.
	''' </summary>
	Protected RowHeight As Integer
	Protected HeaderHeight As Integer
	''' <summary>
	''' Stays False between BeginUpdate and EndUpdate; while False, OnPaint returns without drawing
	''' anything.
	''' </summary>
	Private AllowPaint As Boolean = True
	Public Delegate Sub ColumnsChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
	Public Event ColumnsChanged As ColumnsChangedEventHandler
	Public Delegate Sub ScrollEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
	Public Event Scroll As ScrollEventHandler

	''' <summary>
	''' The scroll bars are child controls placed by hand in SetupScrolls. Their Value is a pixel
	''' offset: GetColBounds subtracts HScroll.Value from each column's left edge.
	''' </summary>
	Friend WithEvents VScroll As New System.Windows.Forms.VScrollBar
	Friend WithEvents HScroll As New System.Windows.Forms.HScrollBar

	Private mSelectedColor As System.Drawing.Color = System.Drawing.Color.FromArgb(192, 192, 255)
	<System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), "192, 192, 255")> _
	Public Property SelectedColor() As System.Drawing.Color
		' Used for highlighting selected item
		Get
			Return mSelectedColor
		End Get
		Set(ByVal Value As System.Drawing.Color)
			If Not mSelectedColor.Equals(Value) Then
				mSelectedColor = Value
				Invalidate()
			End If
		End Set
	End Property

	Private mBackColor As System.Drawing.Color = System.Drawing.SystemColors.Window
	<System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), "Window")> _
	Public Shadows Property BackColor() As System.Drawing.Color
		Get
			Return mBackColor
		End Get
		Set(ByVal Value As System.Drawing.Color)
			If Not mBackColor.Equals(Value) Then
				mBackColor = Value
				Invalidate()
			End If
		End Set
	End Property

	Private WithEvents mColumns As New ColumnCollection
	''' <summary>
	''' Content visibility makes the designer write out the columns themselves, using
	''' ColumnTypeConverter, instead of assigning the read-only property.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	ReadOnly Property Columns() As ColumnCollection
		Get
			Return mColumns
		End Get
	End Property
	Private ReadOnly Property TotalWidth() As Integer
		Get
			Dim i As Integer
			' Starts at 2 for the border, then adds every column width and the vertical bar when
			' shown. For example, widths 100 and 150 with a 17-pixel vertical bar give 269.
			TotalWidth = 2
			For i = 0 To mColumns.Count - 1
				TotalWidth += mColumns(i).Width
			Next
			If VScroll.Visible Then TotalWidth += VScroll.Width
			Return TotalWidth
		End Get
	End Property

	Private mTotalHeight As Integer
	''' <summary>
	''' Set by derived classes to their row content height; OnPaint adds HeaderHeight + 2 before
	''' passing it to SetupScrolls.
	''' </summary>
	Protected Property TotalHeight() As Integer
		' This represents the total size of content; greater than the client area if we need to scroll
		Get
			Return mTotalHeight
		End Get
		Set(ByVal Value As Integer)
			mTotalHeight = Value
		End Set
	End Property

	Protected Friend Sub OnScroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
		' Repaints so rows and headers are redrawn at the new scroll offset.
		Invalidate()
		RaiseEvent Scroll(sender, e)
	End Sub

	Protected Friend Sub OnColumnsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' We need to link to column's change events; if the column changes size or whatever,
		' need to repaint
		Invalidate()
		RaiseEvent ColumnsChanged(sender, e)
	End Sub

	Sub BeginUpdate()
		AllowPaint = False
	End Sub

	Sub EndUpdate()
		AllowPaint = True
		Invalidate()
	End Sub

	Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
		If Not AllowPaint Then Exit Sub
		Dim g As System.Drawing.Graphics = e.Graphics
		Dim r As System.Drawing.Rectangle = ClientRectangle
		DrawBackground(g, r)
		DrawItems(g, r)
		' Called after DrawItems so that a TotalHeight updated while drawing rows is used. Headers
		' are drawn afterwards so they cover rows scrolled beneath them.
		SetupScrolls(r, mTotalHeight + HeaderHeight + 2)
		DrawColumns(g, r)
		DrawBorder(g, r)
	End Sub

	Private Sub SetupScrolls(ByVal r As System.Drawing.Rectangle, ByVal TotalHeight As Integer)
		' This occurs after the data is drawn so we know if we need to scroll
		Dim HScrollVisible As Boolean = HScroll.Visible
		Dim VScrollVisible As Boolean = VScroll.Visible
		' A shown horizontal bar takes vertical room, so its height counts as extra content.
		If HScroll.Visible Then TotalHeight += HScroll.Height ' Account for now adding Hscroll bar
		If TotalHeight > r.Height Then
			VScroll.Top = r.Top + 2
			VScroll.Left = r.Right - 2 - VScroll.Width
			VScroll.Maximum = TotalHeight
			VScroll.LargeChange = r.Height
			If HScroll.Visible Then
				VScroll.Height = r.Height - 4 - HScroll.Height
			Else
				VScroll.Height = r.Height - 4
			End If
			' Clamps the offset so the view cannot scroll past the content end. For example, a
			' content height of 500 in a client height of 300 allows at most 200.
			If VScroll.Value > TotalHeight - r.Height Then VScroll.Value = TotalHeight - r.Height
			VScroll.Show()
		Else
			VScroll.Hide()
			VScroll.Value = 0
		End If
		' TotalWidth is read after the vertical bar's visibility has just been decided, so that
		' bar's width is already included here.
		If TotalWidth > r.Width Then
			HScroll.Top = r.Bottom - 2 - HScroll.Height
			HScroll.Left = r.Left + 2
			HScroll.Maximum = TotalWidth
			HScroll.LargeChange = r.Width
			If VScroll.Visible Then ' make sure Hscroll isn't overlapping vertical
				HScroll.Width = r.Width - 4 - VScroll.Width
			Else
				HScroll.Width = r.Width - 4
			End If
			If HScroll.Value > TotalWidth - r.Width Then HScroll.Value = TotalWidth - r.Width
			HScroll.Show()
		Else
			HScroll.Hide()
			HScroll.Value = 0
		End If
		' A visibility change alters the layout that was just painted, so another paint is
		' requested to draw with the new bars.
		If HScrollVisible <> HScroll.Visible OrElse VScrollVisible <> VScroll.Visible Then
			Invalidate()
		End If
	End Sub

	Private Sub DrawBackground(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle)
		Dim b As New System.Drawing.SolidBrush(mBackColor)
		g.FillRectangle(b, r)
		b.Dispose()
	End Sub
	Private Sub DrawColumns(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle)
		' Draw headers
		Dim c As Column
		' Counts unscrolled pixels from the left border to find where the filler header begins, to
		' the right of the last column.
		Dim l As Integer = 1

		Dim i As Integer
		For i = 0 To mColumns.Count - 1
			c = mColumns(i)
			Dim cr As System.Drawing.Rectangle = GetColBounds(i)
			g.FillRectangle(System.Drawing.SystemBrushes.Control, cr)
			' Text is clipped to the column width and centred vertically. For example,
			' HeaderHeight 19 and font height 13 give an offset of (19 - 13) / 2 - 1 = 2.
			g.DrawString(ClipText(c.Text, g, c.Width), Font, System.Drawing.SystemBrushes.ControlText, cr.Left + 3, cr.Top + ((HeaderHeight - Font.GetHeight) / 2) - 1)
			ControlPaint.DrawBorder3D(g, cr, Border3DStyle.Etched)
			l += c.Width
		Next
		If l < r.Width Then
			' Draw extra header
			Dim cr As New System.Drawing.Rectangle(l, 1, r.Width - l - 1, HeaderHeight)
			g.FillRectangle(System.Drawing.SystemBrushes.Control, cr)
			ControlPaint.DrawBorder3D(g, cr, Border3DStyle.Etched)
		End If
	End Sub

	Private Sub DrawBorder(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle)
		ControlPaint.DrawBorder3D(g, r, Border3DStyle.Sunken)
		' Fills the square corner where the two bars meet, which neither bar covers.
		If VScroll.Visible AndAlso HScroll.Visible Then g.FillRectangle(System.Drawing.SystemBrushes.Control, VScroll.Left, HScroll.Top, VScroll.Width, HScroll.Height)
	End Sub
	Protected Function GetColBounds(ByVal col As Integer) As System.Drawing.Rectangle
		Dim l As Integer = 1
		Dim i As Integer
		For i = 0 To col - 1
			l += mColumns(i).Width
		Next

		' The left edge is 1 plus the widths of all earlier columns, minus the horizontal scroll
		' offset. For example, widths 100 and 80, col 2 and HScroll.Value 30 give 1 + 180 - 30 =
		' 151. col must be a valid index.
		GetColBounds = New System.Drawing.Rectangle(l - HScroll.Value, 1, mColumns(col).Width, HeaderHeight)
	End Function
	Protected Function MouseInRect(ByVal e As System.Windows.Forms.MouseEventArgs, ByVal r As System.Drawing.Rectangle) As Boolean
		' All four edges count as inside.
		If e.X >= r.Left AndAlso e.X <= r.Right AndAlso e.Y >= r.Top AndAlso e.Y <= r.Bottom Then Return True
		Return False
	End Function

	Protected Function ClipText(ByVal text As String, ByVal g As System.Drawing.Graphics, ByVal ToWidth As Integer) As String
		' Clips text so that it can be displayed inside ToWidth
		Dim i As Integer
		Dim s As String
		If g.MeasureString(text, Font).Width <= ToWidth Then
			' Everything fits, do nothing
			ClipText = text
		Else
			' Walk back from the end until we find a string that can be represented with added dots...
			For i = text.Length - 1 To 0 Step -1
				s = text.Substring(0, i) & "..."
				If g.MeasureString(s, Font).Width <= ToWidth Then
					ClipText = s
					Exit For
				End If
			Next
		End If
	End Function

	''' <summary>
	''' State shared by the mouse handlers: TheColumn is the hovered or resized column index,
	''' ColStartDrag is the X position at mouse down, and OrigColWidth is that column's width at
	''' that moment.
	''' </summary>
	Private TheColumn As Integer
	Private ColSizing As Boolean = False
	Private ColSizeHover As Boolean = False
	Private ColStartDrag As Integer
	Private OrigColWidth As Integer

	Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseMove(e)
		Dim r As System.Drawing.Rectangle
		' Deal with changing column sizes
		If ColSizing Then
			r = GetColBounds(TheColumn)
			' Ignores the pointer when it is left of a point 4 pixels into the column, so the
			' width cannot shrink below about 4.
			If e.X < r.Left + 4 Then Exit Sub
			' The width follows the drag distance. For example, an original width of 100, a press
			' at X 250 and a pointer now at X 220 give 70. The Width setter's Changed event also
			' reaches OnColumnsChanged.
			mColumns(TheColumn).Width = OrigColWidth + (e.X - ColStartDrag)
			Invalidate()
		Else
			Dim i As Integer
			For i = 0 To mColumns.Count - 1
				r = GetColBounds(i)
				' A hit is within 4 pixels either side of a column's right edge and inside the
				' header band. The first hit ends the loop, so its cursor and hover state are
				' kept.
				If e.X >= (r.Right - 4) AndAlso e.X <= (r.Right + 4) AndAlso e.Y <= HeaderHeight Then
					Cursor = System.Windows.Forms.Cursors.VSplit
					ColSizeHover = True
					TheColumn = i
					Exit For
				Else
					Cursor = System.Windows.Forms.Cursors.Default
					ColSizeHover = False
				End If
			Next
		End If
	End Sub

	Private LeftHeld As Boolean = False
	Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseDown(e)
		If e.Button = MouseButtons.Left Then LeftHeld = True
		' Resizing starts only when the previous mouse move flagged a header edge and the press is
		' near the top of the control.
		If e.Y <= RowHeight Then
			' In the top row, let column sizing fall through
			If ColSizeHover Then
				' Colsize by dragging mouse
				ColSizing = True
				ColStartDrag = e.X
				OrigColWidth = mColumns(TheColumn).Width

			End If
		End If

	End Sub

	Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseUp(e)
		If e.Button = MouseButtons.Left Then
			LeftHeld = False
			If ColSizing Then
				' Releasing the left button ends the drag; the next mouse move goes back to hover
				' detection.
				ColSizing = False
			End If
		End If
	End Sub

	Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
		MyBase.OnFontChanged(e)
		' For example, a font height of 13 gives a row height of 15 and a header height of 19.
		RowHeight = Font.GetHeight + 2
		HeaderHeight = Font.GetHeight + 6
		Invalidate()
	End Sub

	Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseWheel(e)
		If VScroll.Visible Then
			' Delta is positive when the wheel turns away from the user, so it is negated to
			' scroll up. The view moves by Delta pixels, and the result must stay between Minimum
			' and Maximum - LargeChange.
			If VScroll.Value + -e.Delta <= (VScroll.Maximum - VScroll.LargeChange) AndAlso VScroll.Value + -e.Delta >= VScroll.Minimum Then
				VScroll.Value += -e.Delta
				Invalidate()
			Else
				' When out of range, the value snaps to the nearer end. For example, a Value of 50
				' with a Delta of 120 would give -70, so it becomes Minimum.
				If (-e.Delta) < 0 Then
					VScroll.Value = VScroll.Minimum
					Invalidate()
				Else
					VScroll.Value = VScroll.Maximum - VScroll.LargeChange
					Invalidate()
				End If
			End If
		End If
	End Sub

	Protected MustOverride Sub DrawItems(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle)

	Public Sub New()
		MyBase.New()

		' Initialize vertical scroll
		' Make sure we don't move past the top
		VScroll.Minimum = 0
		' The bars start hidden; SetupScrolls shows them during the first paint that needs them.
		VScroll.SmallChange = 1
		VScroll.Parent = Me
		VScroll.Hide()

		' Initialize horizontal scroll
		' Make sure we don't move past the top
		HScroll.Minimum = 0
		HScroll.SmallChange = 1
		HScroll.Parent = Me
		HScroll.Hide()

		AddHandler VScroll.Scroll, AddressOf OnScroll
		AddHandler HScroll.Scroll, AddressOf OnScroll

		AddHandler mColumns.Changed, AddressOf OnColumnsChanged

		' With user painting, opaque mode and double buffering, OnPaint alone draws the whole
		' surface without a separate background erase. ResizeRedraw makes every resize run
		' SetupScrolls again.
		SetStyle(ControlStyles.AllPaintingInWmPaint, True)
		SetStyle(ControlStyles.ContainerControl, True)
		SetStyle(ControlStyles.DoubleBuffer, True)
		SetStyle(ControlStyles.UserPaint, True)
		SetStyle(ControlStyles.ResizeRedraw, True)
		SetStyle(ControlStyles.Selectable, True)
		SetStyle(ControlStyles.Opaque, True)
		SetStyle(ControlStyles.UserMouse, True)

		' Assigns the shadowed property; the setter invalidates only when the colour differs from
		' the stored default.
		BackColor = SystemColors.Window
	End Sub
End Class

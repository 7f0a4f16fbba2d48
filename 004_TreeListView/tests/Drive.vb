''' <summary>
''' Calls a view's protected paint and mouse handlers the way its window would.
''' </summary>
Module Drive
    ''' <summary>
    ''' Protected handlers and private fields are non-public instance members, so reflection only
    ''' finds them with both flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Invoking OnPaint through Control's MethodInfo still runs the view's override, so the view
    ''' draws and lays out into a bitmap that has the control's size.
    ''' </summary>
    Function Paint(ByVal v As Control) As Bitmap
        Dim b As New Bitmap(v.Width, v.Height)
        Using g As Graphics = Graphics.FromImage(b)
            GetType(Control).GetMethod("OnPaint", Flags).Invoke(v, New Object() {New PaintEventArgs(g, v.ClientRectangle)})
        End Using
        Return b
    End Function

    ''' <summary>
    ''' Sends a single left-button event with no wheel delta to the named protected handler.
    ''' </summary>
    Sub Mouse(ByVal v As Control, ByVal handler As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(handler, Flags).Invoke(v, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>
    ''' Presses and releases at the centre of r, using integer halves: for example, a 20×10
    ''' rectangle at (2, 4) is hit at (12, 9).
    ''' </summary>
    Sub Click(ByVal v As Control, ByVal r As Rectangle)
        Dim x As Integer = r.X + r.Width \ 2, y As Integer = r.Y + r.Height \ 2
        Mouse(v, "OnMouseDown", x, y)
        Mouse(v, "OnMouseUp", x, y)
    End Sub

    ''' <summary>
    ''' Reads a non-public field declared on TreeListView.View, so v must be such a view. The value
    ''' is converted to Integer.
    ''' </summary>
    Function Field(ByVal v As Control, ByVal name As String) As Integer
        Return CInt(GetType(TreeListView.View).GetField(name, Flags).GetValue(v))
    End Function
End Module

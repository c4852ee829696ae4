Imports System.Drawing

''' <summary>A user's keys and clicks on a control, sent as the window messages the system sends for them.</summary>
Public Module User
    ''' <summary>A key pressed and let go: the control's key processing first, as the message loop does, then its window.</summary>
    Public Sub Press(ByVal c As Control, ByVal key As Keys)
        Dim up As Control = c.Parent
        Send(c, &H100, CInt(key), 0)
        ' The key can end the cell editor it went to; it comes up on the control that has it then.
        If c.IsDisposed OrElse Not c.Visible Then c = If(TypeOf up.Parent Is DataGridView, up.Parent, up)
        Send(c, &H101, CInt(key), 0)
    End Sub

    ''' <summary>A left click at a point of the control; a fast one lets go before the program has handled what the press set going.</summary>
    Public Sub Click(ByVal c As Control, ByVal p As Point, Optional ByVal fast As Boolean = False)
        Send(c, &H201, 1, (p.Y << 16) Or p.X, Not fast)
        Send(c, &H202, 0, (p.Y << 16) Or p.X)
    End Sub

    ''' <summary>A double-click at a point of the control; each click goes to the window that lies there then (a cell's editor, once a click has opened it).</summary>
    Public Sub DoubleClick(ByVal c As Control, ByVal p As Point)
        For Each down As Integer In {&H201, &H203}
            Dim at As Control = c, q As Point = p
            Do While at.GetChildAtPoint(q, GetChildAtPointSkip.Invisible) IsNot Nothing
                at = at.GetChildAtPoint(q, GetChildAtPointSkip.Invisible)
                q.Offset(-at.Left, -at.Top)
            Loop
            Send(at, down, 1, (q.Y << 16) Or q.X)
            Send(at, &H202, 0, (q.Y << 16) Or q.X)
        Next
    End Sub

    ''' <summary>A click on a cell of the grid's current row, F2, and the text typed into the cell.</summary>
    Public Sub TypeIn(ByVal g As Janus.Windows.GridEX.GridEX, ByVal column As String, ByVal text As String)
        Dim r As Rectangle = g.GetCellDisplayRectangle(CType(g, DataGridView).Columns(g.RootTable.Columns(column).Key).Index, g.CurrentCellAddress.Y, False)
        Click(g, New Point(r.X + 3, r.Y + 3))
        Press(g, Keys.F2)
        g.EditingControl.Text = text
    End Sub

    Private Sub Send(ByVal c As Control, ByVal msg As Integer, ByVal w As Integer, ByVal l As Integer, Optional ByVal pump As Boolean = True)
        Dim m As Message = Message.Create(c.Handle, msg, New IntPtr(w), New IntPtr(l))
        If msg > &H101 OrElse Not c.PreProcessMessage(m) Then c.WindowTarget.OnMessage(m)
        If pump Then Application.DoEvents()
    End Sub
End Module

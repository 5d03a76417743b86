' Stand-in for AxMSFlexGridLib.AxMSFlexGrid, Microsoft's FlexGrid ActiveX wrapper (MSFLXGRD.OCX).
' ActiveX can't run under Mono, so this is a plain Windows Forms grid of its own with the members
' that ZENRETIX calls: row 0 is the fixed header row, cells hold text, sizes are in twips.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace AxMSFlexGridLib

    Public Class DMSFlexGridEvents_KeyDownEvent
        Public keyCode As Short
        Public shift As Short
        Public Sub New(ByVal keyCode As Short, ByVal shift As Short)
            Me.keyCode = keyCode
            Me.shift = shift
        End Sub
    End Class

    Public Class DMSFlexGridEvents_KeyUpEvent
        Public keyCode As Short
        Public shift As Short
        Public Sub New(ByVal keyCode As Short, ByVal shift As Short)
            Me.keyCode = keyCode
            Me.shift = shift
        End Sub
    End Class

    Public Class DMSFlexGridEvents_KeyPressEvent
        Public keyAscii As Short
        Public Sub New(ByVal keyAscii As Short)
            Me.keyAscii = keyAscii
        End Sub
    End Class

    Public Delegate Sub DMSFlexGridEvents_KeyDownEventHandler(ByVal sender As Object, ByVal e As DMSFlexGridEvents_KeyDownEvent)
    Public Delegate Sub DMSFlexGridEvents_KeyUpEventHandler(ByVal sender As Object, ByVal e As DMSFlexGridEvents_KeyUpEvent)

    ' The grid's state and its method forms (get_TextMatrix, set_ColWidth ...). The property forms
    ' live in AxMSFlexGrid: one VB class can't hold both (BC31060).
    Public Class FlexGridBase
        Inherits ScrollableControl

        Protected Class Cell
            Public Text As String = ""
            Public Bold As Boolean
            Public Back As Color = Color.Empty
            Public Fore As Color = Color.Empty
        End Class

        ''' <summary>
        ''' This stub divides by a fixed 15 twips per pixel, while the FlexGrid converts using the
        ''' screen's actual twips per pixel, which is 15 only at 96 dots per inch.
        ''' </summary>
        Private Const TwipsPerPixel As Integer = 15
        Private ReadOnly cells As New List(Of List(Of Cell))
        Private ReadOnly widths As New List(Of Integer)
        Private ReadOnly heights As New List(Of Integer)
        Private ReadOnly aligns As New List(Of Integer)
        Private currentRow As Integer = 1
        Private currentCol As Integer = 1

        Public Event DblClick As EventHandler
        Public Event KeyDownEvent As DMSFlexGridEvents_KeyDownEventHandler
        Public Event KeyUpEvent As DMSFlexGridEvents_KeyUpEventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            TabStop = True
            AutoScroll = True
            BackColor = SystemColors.Window
            Cols = 2
            Rows = 2
        End Sub

        Public Property Rows() As Integer
            Get
                Return cells.Count
            End Get
            Set(ByVal value As Integer)
                While cells.Count > value
                    cells.RemoveAt(cells.Count - 1)
                    heights.RemoveAt(heights.Count - 1)
                End While
                While cells.Count < value
                    cells.Add(NewRow())
                    heights.Add(240)
                End While
                If currentRow >= value Then currentRow = Math.Max(value - 1, 0)
                If currentRow = 0 AndAlso value > 1 Then currentRow = 1
                Changed()
            End Set
        End Property

        Public Property Cols() As Integer
            Get
                Return widths.Count
            End Get
            Set(ByVal value As Integer)
                While widths.Count > value
                    widths.RemoveAt(widths.Count - 1)
                    aligns.RemoveAt(aligns.Count - 1)
                    For Each r As List(Of Cell) In cells
                        r.RemoveAt(r.Count - 1)
                    Next
                End While
                While widths.Count < value
                    widths.Add(960)
                    aligns.Add(9)
                    For Each r As List(Of Cell) In cells
                        r.Add(New Cell)
                    Next
                End While
                If currentCol >= value Then currentCol = Math.Max(value - 1, 0)
                Changed()
            End Set
        End Property

        Public Property Row() As Integer
            Get
                Return currentRow
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Rows Then Throw New ArgumentOutOfRangeException("Row", "Invalid Row value")
                currentRow = value
                Changed()
            End Set
        End Property

        Public Property Col() As Integer
            Get
                Return currentCol
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Cols Then Throw New ArgumentOutOfRangeException("Col", "Invalid Col value")
                currentCol = value
                Changed()
            End Set
        End Property

        Public Function get_TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Return cells(row)(col).Text
        End Function

        Public Sub set_TextMatrix(ByVal row As Integer, ByVal col As Integer, ByVal value As String)
            cells(row)(col).Text = If(value, "")
            Changed()
        End Sub

        Public Function get_ColWidth(ByVal col As Integer) As Integer
            Return widths(col)
        End Function

        Public Sub set_ColWidth(ByVal col As Integer, ByVal value As Integer)
            widths(col) = Math.Max(value, 0)
            Changed()
        End Sub

        Public Function get_RowHeight(ByVal row As Integer) As Integer
            Return heights(row)
        End Function

        Public Sub set_RowHeight(ByVal row As Integer, ByVal value As Integer)
            heights(row) = Math.Max(value, 0)
            Changed()
        End Sub

        ' FlexGrid alignments: 0-2 left, 3-5 centre, 6-8 right, 9 general (numbers right, text left).
        Public Sub set_ColAlignment(ByVal col As Integer, ByVal value As Short)
            aligns(col) = value
            Changed()
        End Sub

        Public Property CellFontBold() As Boolean
            Get
                Return Current.Bold
            End Get
            Set(ByVal value As Boolean)
                Current.Bold = value
                Changed()
            End Set
        End Property

        Public Property CellBackColor() As Color
            Get
                Return Current.Back
            End Get
            Set(ByVal value As Color)
                Current.Back = value
                Changed()
            End Set
        End Property

        Public Property CellForeColor() As Color
            Get
                Return Current.Fore
            End Get
            Set(ByVal value As Color)
                Current.Fore = value
                Changed()
            End Set
        End Property

        ' Set only: 1 sorts the data rows ascending by column Col, 2 descending (numbers as numbers).
        Public WriteOnly Property Sort() As Integer
            Set(ByVal value As Integer)
                ' This stub accepts only the values 1 and 2 and ignores every other, and it sorts
                ' all data rows by column Col; the FlexGrid also accepts numeric, string and
                ' custom sort settings and sorts only the selected rows, keyed on the selected
                ' columns.
                If value <> 1 AndAlso value <> 2 OrElse Rows < 3 Then Return
                Dim c As Integer = currentCol
                Dim data As List(Of List(Of Cell)) = cells.GetRange(1, Rows - 1)
                Dim h As List(Of Integer) = heights.GetRange(1, Rows - 1)
                Dim order As New List(Of Integer)
                For i As Integer = 0 To data.Count - 1
                    order.Add(i)
                Next
                Dim keys As List(Of Integer) = order.OrderBy(Function(i) data(i)(c).Text, New GenericComparer).ToList()
                If value = 2 Then keys.Reverse()
                For i As Integer = 0 To keys.Count - 1
                    cells(i + 1) = data(keys(i))
                    heights(i + 1) = h(keys(i))
                Next
                Changed()
            End Set
        End Property

        Public Sub RemoveItem(ByVal row As Integer)
            cells.RemoveAt(row)
            heights.RemoveAt(row)
            If currentRow >= Rows Then currentRow = Math.Max(Rows - 1, 0)
            Changed()
        End Sub

        Private Class GenericComparer
            Implements IComparer(Of String)
            Public Function Compare(ByVal x As String, ByVal y As String) As Integer Implements IComparer(Of String).Compare
                Dim a, b As Double
                If Double.TryParse(x, a) AndAlso Double.TryParse(y, b) Then Return a.CompareTo(b)
                Return String.Compare(x, y, StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class

        Private ReadOnly Property Current() As Cell
            Get
                Return cells(currentRow)(currentCol)
            End Get
        End Property

        Private Function NewRow() As List(Of Cell)
            Dim r As New List(Of Cell)
            For i As Integer = 1 To widths.Count
                r.Add(New Cell)
            Next
            Return r
        End Function

        Private Sub Changed()
            Dim w As Integer = 0, h As Integer = 0
            For Each v As Integer In widths
                w += v \ TwipsPerPixel
            Next
            For Each v As Integer In heights
                h += v \ TwipsPerPixel
            Next
            AutoScrollMinSize = New Size(w, h)
            Invalidate()
        End Sub

        Private Function CellRect(ByVal row As Integer, ByVal col As Integer) As Rectangle
            Dim x As Integer = AutoScrollPosition.X, y As Integer = AutoScrollPosition.Y
            For i As Integer = 0 To col - 1
                x += widths(i) \ TwipsPerPixel
            Next
            For i As Integer = 0 To row - 1
                y += heights(i) \ TwipsPerPixel
            Next
            Return New Rectangle(x, y, widths(col) \ TwipsPerPixel, heights(row) \ TwipsPerPixel)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Using bold As New Font(Font, FontStyle.Bold)
                For r As Integer = 0 To Rows - 1
                    For c As Integer = 0 To Cols - 1
                        Dim rect As Rectangle = CellRect(r, c)
                        If rect.Width = 0 OrElse rect.Height = 0 OrElse Not rect.IntersectsWith(e.ClipRectangle) Then Continue For
                        Dim cell As Cell = cells(r)(c)
                        Dim back As Color = If(r = 0, SystemColors.Control, If(cell.Back.IsEmpty, BackColor, cell.Back))
                        If r = currentRow AndAlso c = currentCol AndAlso r > 0 Then back = SystemColors.Highlight
                        Using br As New SolidBrush(back)
                            g.FillRectangle(br, rect)
                        End Using
                        g.DrawRectangle(SystemPens.ControlDark, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                        Dim fore As Color = If(back = SystemColors.Highlight, SystemColors.HighlightText, If(cell.Fore.IsEmpty, ForeColor, cell.Fore))
                        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
                        Dim a As Integer = aligns(c)
                        If a >= 6 AndAlso a <= 8 OrElse a = 9 AndAlso IsNumeric(cell.Text) AndAlso r > 0 Then
                            flags = flags Or TextFormatFlags.Right
                        ElseIf a >= 3 AndAlso a <= 5 Then
                            flags = flags Or TextFormatFlags.HorizontalCenter
                        End If
                        TextRenderer.DrawText(g, cell.Text, If(cell.Bold OrElse r = 0, bold, Font), rect, fore, flags)
                    Next
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            For r As Integer = 1 To Rows - 1
                For c As Integer = 0 To Cols - 1
                    If CellRect(r, c).Contains(e.Location) Then
                        currentRow = r
                        currentCol = c
                        Changed()
                        Return
                    End If
                Next
            Next
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            RaiseEvent KeyDownEvent(Me, New DMSFlexGridEvents_KeyDownEvent(CShort(e.KeyCode), CShort(CInt(e.Modifiers) >> 16)))
            Select Case e.KeyCode
                Case Keys.Up
                    If currentRow > 1 Then Row = currentRow - 1
                Case Keys.Down
                    If currentRow < Rows - 1 Then Row = currentRow + 1
                Case Keys.Left
                    If currentCol > 0 Then Col = currentCol - 1
                Case Keys.Right
                    If currentCol < Cols - 1 Then Col = currentCol + 1
            End Select
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            RaiseEvent KeyUpEvent(Me, New DMSFlexGridEvents_KeyUpEvent(CShort(e.KeyCode), CShort(CInt(e.Modifiers) >> 16)))
        End Sub
    End Class

    Public Class AxMSFlexGrid
        Inherits FlexGridBase
        Implements ISupportInitialize

        Public Shadows Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Return MyBase.get_TextMatrix(row, col)
            End Get
            Set(ByVal value As String)
                MyBase.set_TextMatrix(row, col, value)
            End Set
        End Property

        Public Shadows Property ColWidth(ByVal col As Integer) As Integer
            Get
                Return MyBase.get_ColWidth(col)
            End Get
            Set(ByVal value As Integer)
                MyBase.set_ColWidth(col, value)
            End Set
        End Property

        Public Shadows Property RowHeight(ByVal row As Integer) As Integer
            Get
                Return MyBase.get_RowHeight(row)
            End Get
            Set(ByVal value As Integer)
                MyBase.set_RowHeight(row, value)
            End Set
        End Property

        ' The designers assign the control's saved state; this grid keeps none of its own.
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState() As AxHost.State

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, whereas on the ActiveX wrapper they
        ''' bracket the designer's setup of the hosted control.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
